''' <summary>
''' A settings form that copies the image-folder options from bbinmain into its controls on load
''' and, after a Yes/No confirmation, writes them back and calls bbinmain.DataSet. The radio groups
''' map to numeric flags: OP3–OP5 set FlNameHyo to 0–2, OP6–OP8 set ImgHyoFlg to 0–2, and OP1/OP2
''' set MemoryGam. The check button is enabled only while OP1 is chosen. It prepares the folder and
''' names through bbinuty, then shows guty2 modally.
''' </summary>
Public Class bin_gamf
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim objdialog As New FolderBrowserDialog
        objdialog.SelectedPath = "c:\" ''初期表示
        objdialog.ShowNewFolderButton = False ''「新しいフォルダ作成」ボタンを無効

        objdialog.Description = "下記から希望のプログラムのフォルダを選択して下さい。"

        ''Descriptionプロパティにダイアログボックスの説明
        If (objdialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' Cancel leaves the earlier path in TXT1 unchanged.
            TXT1.Text = objdialog.SelectedPath
        End If
    End Sub

    Private Sub bin_gamf_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        ' Any error jumps to L0 and shows Err.Description. Fields already assigned to bbinmain
        ' stay changed, and the form stays open.
        On Error GoTo L0
        Dim po As Long
        po = MsgBox(Prompt:="設定を登録しますか？", Buttons:=MsgBoxStyle.Information Or MsgBoxStyle.YesNo, _
                    Title:="確認")
        ' Answering No exits before bbinmain is touched.
        If po = vbNo Then Exit Sub

        bbinmain.Gdir = TXT1.Text

        If OP1.Checked = True Then
            bbinmain.MemoryGam = True
        Else
            bbinmain.MemoryGam = False
        End If
        ' If none of OP3–OP5 is checked, FlNameHyo keeps its old value. ImgHyoFlg behaves the same
        ' way with OP6–OP8.
        If OP3.Checked = True Then
            bbinmain.FlNameHyo = 0
        End If
        If OP4.Checked = True Then
            bbinmain.FlNameHyo = 1
        End If
        If OP5.Checked = True Then
            bbinmain.FlNameHyo = 2
        End If
        If OP6.Checked = True Then
            bbinmain.ImgHyoFlg = 0
        End If
        If OP7.Checked = True Then
            bbinmain.ImgHyoFlg = 1
        End If
        If OP8.Checked = True Then
            bbinmain.ImgHyoFlg = 2
        End If

        bbinmain.GamSize = NUM3.Value

        ' For example, FlNameHyo 2 with StpChk False shows a warning and forces StpChk to True, so
        ' file-name display is stored only together with stop confirmation.
        If bbinmain.FlNameHyo >= 1 And bbinmain.StpChk = False Then
            po = MsgBox(Prompt:="画像抽選でファイル名表示の時は" & Chr(13) & Chr(10) & _
                        "停止確認は「する」に設定されます。", Buttons:=MsgBoxStyle.Exclamation, _
                        Title:="制限")
            bbinmain.StpChk = True
        End If

        ' DataSet is called last, so it receives every field, including a forced StpChk.
        bbinmain.DataSet()

        po = MsgBox(Prompt:="登録しました！", Buttons:=MsgBoxStyle.Exclamation, Title:="画像フォルダの設定")
        Me.Close()


        Exit Sub

L0:
        po = MsgBox(Prompt:="登録時エラー！ " & Chr(13) & Chr(10) & Err.Description, Buttons:=MsgBoxStyle.Exclamation, _
                    Title:="画像フォルダの設定")

    End Sub

    Private Sub bin_gamf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''初期表示
        Dim po As Short
        Dim okf As Short

        TXT1.Text = bbinmain.Gdir
        NUM3.Value = bbinmain.GamSize

        ' Checking either button raises its CheckedChanged handler, which sets CmdCheck.Enabled to
        ' match.
        If bbinmain.MemoryGam = True Then OP1.Checked = True Else OP2.Checked = True

        Select Case bbinmain.FlNameHyo
            Case Is = 0
                OP3.Checked = True
            Case Is = 1
                OP4.Checked = True
            Case Is = 2
                OP5.Checked = True
            ' An out-of-range value is reset to 0 in bbinmain itself, not only in the controls.
            Case Else
                bbinmain.FlNameHyo = 0
                OP3.Checked = True
        End Select
        Select Case bbinmain.ImgHyoFlg
            Case Is = 0
                OP6.Checked = True
            Case Is = 1
                OP7.Checked = True
            Case Is = 2
                OP8.Checked = True
            Case Else
                bbinmain.ImgHyoFlg = 0
                OP6.Checked = True
        End Select


    End Sub

    Private Sub CmdCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCheck.Click
        '*設定があっているか？をチェック

        bbinuty.SearchGamFL() ''フォルダを詰める
        bbinuty.GnameSet() ''ファイル名をセット
        ' GamSize is written to bbinmain here without confirmation, so it persists even if the
        ' form closes without registering.
        bbinmain.GamSize = NUM3.Value
        bbinmain.GChkMode = True
        ' ShowDialog blocks until guty2 closes, so the bin_data fields below are filled only
        ' afterward, from bbinmain.K_TD2.
        guty2.ShowDialog()
        bin_data.TxtH1.Text = 1
        bin_data.TxtH2.Text = bbinmain.K_TD2
    End Sub

    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged
        If OP1.Checked = True Then
            CmdCheck.Enabled = True
        Else
            CmdCheck.Enabled = False
        End If

    End Sub

    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        If OP2.Checked = True Then
            CmdCheck.Enabled = False
        Else
            CmdCheck.Enabled = True
        End If

    End Sub

    Private Sub NUM3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM3.ValueChanged

    End Sub
End Class
