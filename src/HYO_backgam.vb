''' <summary>
''' Shows the image file named by AtaGamFT on a form sized Gam_W by Gam_H at the screen's top-left
''' corner, stretched to fit, and dismisses it on a key press or a mouse click.
''' </summary>
Public Class hyo_backgam

    Private Sub hyo_backgam_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Me.Close()
        ' Both dismiss paths release the loaded image along with the form.
        Me.BackgroundImage.Dispose()
        Me.Dispose()
    End Sub

    Private Sub hyo_backgam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.DoubleBuffered = True

        Me.Top = 0
        Me.Left = 0
        Me.Width = Gam_W
        Me.Height = Gam_H
        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackgroundImage = System.Drawing.Image.FromFile(AtaGamFT)
    End Sub

    Private Sub hyo_backgam_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        Me.Close()
        Me.BackgroundImage.Dispose()
        Me.Dispose()
    End Sub
End Class
