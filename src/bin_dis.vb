''' <summary>
''' Lets the user pick between lottery (normal) mode and display (auto-run) mode and save the
''' choice. On load, DataRead fills DisPlayMode, which selects OP1 or OP2; the register button is
''' usable only while CK1 is checked. On register, the user confirms, CntiStp may veto display mode,
''' DisPlayMode is set, DataSet saves it, and the form closes.
''' </summary>
Public Class bin_dis

    Private Sub CK1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK1.CheckedChanged

        '登録ボタン制御
        If CK1.Checked = True Then
            '有効
            CmdUpd.Enabled = True
        Else
            '無効
            CmdUpd.Enabled = False
        End If

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        On Error GoTo L0

        Dim ir As Long
        Dim msg As String

        ir = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If ir <> vbYes Then
            Exit Sub
        End If
        ' When CntiStp is True, a display-mode pick is switched to OP1, so the flow continues into
        ' the lottery-mode confirmation below instead of stopping.
        If OP2.Checked = True And CntiStp = True Then
            'ディスプレイモード指定
            MsgBox("連続停止が「する」になっているときはディスプレイモードに設定できません。", MsgBoxStyle.Information, "設定の制限")
            OP2.Checked = False
            OP1.Checked = True
        End If

        If OP2.Checked = True Then
            'ディスプレイモード指定
            ir = MsgBox("ディスプレイモードにします。" & vbCrLf & "よろしいですか?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
            ' Declining exits before DataSet, so nothing is saved and the form stays open.
            If ir <> vbYes Then
                Exit Sub
            End If

            DisPlayMode = True
            MsgBox("ディスプレイモードにしました。（自動実行モード）")
        End If

        If OP1.Checked = True Then
            'ノーマルモード指定
            ir = MsgBox("抽選モードにします。" & vbCrLf & "よろしいですか?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
            If ir <> vbYes Then
                Exit Sub
            End If

            DisPlayMode = False
            MsgBox("抽選モードにしました。（ノーマルモード）")
        End If

        'パラメーターセット
        DataSet()

        ir = MsgBox("登録しました！", MsgBoxStyle.Information, "ディスプレイモード")

        Me.Close()

        Exit Sub

L0:
        ' Any runtime error lands here, so the form stays open and nothing after the failing step
        ' runs.
        ir = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "抽選設定")

        Exit Sub

    End Sub


    Private Sub bin_dis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'パラメーター読み出し
        DataRead()

        'パラメーター設定
        If DisPlayMode = False Then
            ' This runs after DataRead, so the buttons show the stored mode.
            OP1.Checked = True
            OP2.Checked = False
        Else
            OP1.Checked = False
            OP2.Checked = True
        End If

    End Sub
End Class
