''' <summary>
''' A form that shows the identification code and user ID and lets the user register an ID. Load
''' calls A_start.IDRead before copying bbinsys.DemID and bbinmain.UserID into the text boxes, then
''' picks a message based on bbinmain.TestVer. On update, bbwmm.wakuwaku2 checks the entered ID
''' against the code; the result sets TestVer and decides what goes into KANRI.REC in the
''' application folder.
''' </summary>
Public Class b_id
    Private Sub S_id_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()

    End Sub

    Private Sub S_id_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strwk1 As String = ""
        Dim strwk2 As String = ""

        '識別読込み
        A_start.IDRead()

        TXT1.Text = bbinsys.DemID   '識別コード
        TXT3.Text = bbinmain.UserID     'ＩＤ

        If bbinmain.TestVer = True Then
            strwk1 = " びびんごをご使用になりたい場合は"
            strwk2 = " 弊社までご連絡ください。"
            TXT5.Text = strwk1 + vbCrLf + strwk2
        Else
            strwk1 = " びびんごをご利用中です。"
            strwk2 = " 最新の情報は弊社HPをご覧ください。"
            TXT5.Text = strwk1 + vbCrLf + strwk2
        End If

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim Msg As String                   'MSG
        Dim g_filenumber As Integer         'ファイル ナンバー（ファイル番号）
        Dim SaveDirectory As String         'ファイルのパス
        Dim rc As Short

        Dim txtwk3 As String
        Dim txtwk6 As String

        g_filenumber = FreeFile()

        'ユーザーＩＤか？
        If bbwmm.wakuwaku2(bbinsys.DemID, TXT3.Text) = False Then     'ユーザーＩＤが違うなら
            txtwk3 = ""         'ユーザーＩＤ
            txtwk6 = "SampleID"         'ユーザーＩＤ
            bbinmain.TestVer = True
            rc = MsgBox("ＩＤが正しくありません！", MsgBoxStyle.Information, "ＩＤエラー")
        Else
            txtwk3 = TXT1.Text       '識別コード
            txtwk6 = TXT3.Text       'ユーザーＩＤ
            rc = MsgBox("正しいＩＤが登録されました！", MsgBoxStyle.Information, "ＩＤ登録")
            bbinmain.TestVer = False
        End If

        ' The messages above have already been shown, so a success message can be followed by a
        ' file error.
        On Error GoTo ERR_FILE

        SaveDirectory = My.Application.Info.DirectoryPath & "\" & "KANRI.REC"   'パス名.拡張子

        FileClose(g_filenumber)
        ' Output mode replaces the file; the ID is written first and the code second.
        FileOpen(g_filenumber, SaveDirectory, OpenMode.Output)

        WriteLine(g_filenumber, txtwk6)
        WriteLine(g_filenumber, txtwk3)

        FileClose(g_filenumber)

        Me.Close()
        Exit Sub


ERR_FILE:
        rc = MsgBox("IDの登録に失敗しました！(KANRI.REC)", MsgBoxStyle.Critical, "ファイルエラー")
        ' A write failure sets TestVer back to True, even after a valid ID.
        bbinmain.TestVer = True
        FileClose(g_filenumber)

        Me.Close()


    End Sub
End Class
