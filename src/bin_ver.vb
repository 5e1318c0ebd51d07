''' <summary>
''' Fills the two text boxes of the version dialog when it loads, and closes the dialog when OK is
''' clicked. TestVer chooses between the release greeting with its update link and the trial-version
''' notice. Both end with the same contact block. TXT2 always gets the same usage notes.
''' </summary>
Public Class bin_ver
    ''' <summary>
    ''' Closing by any route disposes the form.
    ''' </summary>
    Private Sub bin_ver_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bin_ver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cn As String
        If bbinmain.TestVer = False Then
            cn = "　びびんごをご利用いただきありがとうございます。"
            cn = cn + vbCrLf
            cn = cn + vbCrLf + "　最新バージョン/改定記録"
            cn = cn + vbCrLf + "　https://www.samplesoft.example/prg_bingo/"
            cn = cn + vbCrLf
            cn = cn + vbCrLf + "　サンプルソフト有限会社"
            cn = cn + vbCrLf + "　ホームページ　URL"
            cn = cn + vbCrLf + "　https://www.samplesoft.example/"
            cn = cn + vbCrLf + "　お問い合わせ　E-MAIL"
            cn = cn + vbCrLf + "　info@samplesoft.example"
        Else
            cn = "　本ソフトウェアはびびんごの試用版です｡"
            cn = cn + vbCrLf
            cn = cn + vbCrLf + "　製品版をご利用になりたい場合は､弊社までお問い合わせください。詳細はヘルプ文をご覧ください。"
            cn = cn + vbCrLf
            cn = cn + vbCrLf + "　サンプルソフト有限会社"
            cn = cn + vbCrLf + "　ホームページ　URL"
            cn = cn + vbCrLf + "　https://www.samplesoft.example/"
            cn = cn + vbCrLf + "　お問い合わせ　E-MAIL"
            cn = cn + vbCrLf + "　info@samplesoft.example"
        End If
        ' TXT1 is set once, after the branch, so both texts replace whatever the designer put
        ' there.
        TXT1.Text = cn

        ' The variable cn is reassigned here, not appended to, so the notes start fresh after the
        ' text already shown in TXT1.
        cn = "◇ ソフトウェア使用の注意 ◇ "
        cn = cn + vbCrLf
        cn = cn + vbCrLf
        cn = cn + " ①このソフトウェアの最新版は弊社ホームページで入手できます。 "
        cn = cn + vbCrLf
        cn = cn + vbCrLf
        cn = cn + " ②このソフトウェアの内容および印刷物のすべては著作権法で保護されています｡無断複製､転用等は著作権法の罰則の対象となります｡"
        cn = cn + vbCrLf
        cn = cn + vbCrLf
        cn = cn + " ③このソフトウェアを使用した際に発生したいかなる損失についても、当社は責任を負いません。また、それ以外の損失について、責任を負ういかなる場合でも、当社の責任は使用者がこのソフトウェアの使用料金として支払った金額を上限とします。"

        TXT2.Text = cn
    End Sub

    ''' <summary>
    ''' Close raises FormClosed, which disposes the form.
    ''' </summary>
    Private Sub VerOK_Click(sender As Object, e As EventArgs) Handles VerOK.Click
        Me.Close()
    End Sub
End Class
