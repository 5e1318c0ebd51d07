''' <summary>
''' Shows which play mode is active and whether a game is running, and resets the settings to their
''' defaults once the user has ticked a checkbox and confirmed. On load it calls bbinmain.GameChek,
''' turns bbinmain.TyuSyu into a mode label and writes the status into LB2. The reset handler clears
''' game files only when Doplay is set, raises bbinmain's first-registration flag, runs DataSet and
''' A_start.IDWriteInit, then sets InitEndFlg and closes.
''' </summary>
Public Class bin_sok
    Private PlayName As String

    Private Sub bin_sok_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bin_sok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'プレイ判定
        Call bbinmain.GameChek()

        'プレイ判定
        Select Case bbinmain.TyuSyu
            ' TyuSyu values 1 to 4 each pick a label; any other value leaves PlayName as Nothing,
            ' so the status text begins with no mode name.
            Case 1
                PlayName = "ビンゴ"
            Case 2
                PlayName = "抽選‐数字範囲"
            Case 3
                PlayName = "抽選‐外部データ"
            Case 4
                PlayName = "抽選‐取込画像"
        End Select
        'プレイ判定
        Call bbinmain.GameChek()
        ' Doplay picks the in-game text with the round count DoPlayNM over the plain selecting
        ' text.
        If bbinmain.Doplay Then
            LB2.Text = PlayName & " が ゲーム中(" & bbinmain.DoPlayNM & "回目)"
        Else
            LB2.Text = PlayName & " が 選択中"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' The reset button works only while CheckBox1 is ticked, which guards it before the
        ' confirmation dialog.
        If CheckBox1.Checked Then
            CmdUpd.Enabled = True
        Else
            CmdUpd.Enabled = False
        End If
    End Sub
    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        Dim RCD As Long
        On Error GoTo L0
        RCD = MsgBox("次回の起動時に環境設定を出荷時に戻します。" & vbCrLf & "よろしいですか？", vbInformation + vbYesNo, "確認")
        ' Game files are reset only while a game is in progress.
        If (RCD = vbYes) Then
            If bbinmain.Doplay Then
                Call bbinmain.FileInit()
                Call bbinmain.FileInit_BOZ()
                bbinmain.Doplay = False
            End If
            ' The flag is set before DataSet runs, so it is already in place for that call.
            bbinmain.初回登録 = True
            Call bbinmain.DataSet()
            ' The bounds are inclusive, so IDWriteInit runs 11 times.
            For rf As Integer = 0 To 10
                Call A_start.IDWriteInit()
            Next

            RCD = MsgBox("出荷時設定をしました！" & vbCrLf & "再度、ソフトを立ち上げてください。", vbInformation, "出荷時設定")
            bbinmain.InitEndFlg = True
            Me.Close()
        End If
        Exit Sub
' Any error raised after On Error jumps here and shows Err.Description, and the form stays open.
L0:     'エラー処理
        RCD = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, vbExclamation, "出荷時設定")
    End Sub
End Class
