''' <summary>
''' Photo frame form that, on load, sits at the top-left sized Gam_W by Gam_H and places PIC1 either
''' at the user size (at UserXX, UserYY or centred) or over the whole form, tinted with GSC2; Escape
''' closes it.
''' </summary>
Public Class set_g5

    Private Sub set_g5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub set_g5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GAM_SET()
    End Sub
    Private Sub GAM_SET() '사진 틀
        Me.Left = 0
        Me.Top = 0
        Me.Height = Gam_H
        Me.Width = Gam_W
        If UserSize = True Then
            PIC1.Width = UserSzXX
            PIC1.Height = UserSzYY
            If UserItch = True Then
                PIC1.Left = UserXX
                PIC1.Top = UserYY
            Else
                ' Centring example: Gam_W 800 and UserSzXX 600 give (800-600)/2 = 100.
                PIC1.Left = (Gam_W - UserSzXX) / 2
                PIC1.Top = (Gam_H - UserSzYY) / 2
            End If
        Else
            PIC1.Left = 0
            PIC1.Top = 0
            PIC1.Width = Gam_W
            PIC1.Height = Gam_H
        End If
        PIC1.BackColor = ColorTranslator.FromWin32(GSC2)
    End Sub

End Class
