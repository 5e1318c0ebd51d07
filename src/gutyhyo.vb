''' <summary>
''' Titles the loading window by what is being loaded. On first show it opens Guty when BkGamUse is
''' set and guty2 when TyuSyu is 4. Cltyu is set True on load and cleared by CmdBrk.
''' </summary>
Public Class gutyhyo
    Private Sub gutyhyo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub gutyhyo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If BkGamUse Then Guty.Show()            '背景用表示

        If TyuSyu = 4 Then guty2.Show()             '抽選用表示
    End Sub

    Private Sub gutyhyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cltyu = True
        ' GChkMode takes priority over every other setting for the title.
        If GChkMode = True Then
            Me.Text = "抽選画像の読込"
            Exit Sub
        End If
        If TyuSyu <= 3 Then Me.Text = "背景画像の読込" : Exit Sub
        If BkGamUse = True Then
            Me.Text = "背景＆抽選画像の読込"

        Else

            Me.Text = "抽選画像の読込"
        End If
    End Sub

    Private Sub CmdBrk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBrk.Click
        Cltyu = False
    End Sub
End Class
