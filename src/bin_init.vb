' A confirmation form for clearing draw data: ticking a checkbox enables the clear button, which
' calls bbinmain.FileInit and FileInit_BOZ, marks no game in progress and closes the form. On load
' it names the selected mode from bbinmain.TyuSyu, calls GameChek, then reads Doplay and DoPlayNM
' to show whether a game is running and which round it is in.
Option Explicit On

Public Class bin_init
    Private PlayName As String

    Private Sub CmdClr1_Click(sender As Object, e As System.EventArgs) Handles CmdClr1.Click
        ' FileInit and FileInit_BOZ show their own errors; an error after them jumps to Err1, so
        ' Doplay stays as it was and the form stays open.
        On Error GoTo Err1
        bbinmain.FileInit()            '初期化処理
        bbinmain.FileInit_BOZ()

        Dim answer_bbinmast As Short
        answer_bbinmast = MsgBox("データをクリアしました！", _
                                                MsgBoxStyle.OkOnly Or _
                                                MsgBoxStyle.Information, _
                                                "抽選の初期化")
        ' Reached only after both init calls return without error.
        bbinmain.Doplay = False
        LB1.Text = "(ｸﾘｱ済)"
        Me.Close()
        Exit Sub
Err1:
        Dim Msg As String
        Msg = MsgBox("データクリア時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "抽選の初期化")
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The clear button is usable only while the box is ticked.
        If CheckBox1.CheckState = CheckState.Checked Then
            CmdClr1.Enabled = True
        Else
            CmdClr1.Enabled = False
        End If

    End Sub

    Private Sub bin_init_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bin_init_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' A TyuSyu outside 1 to 4 matches no case, so PlayName stays Nothing and the label shows
        ' only the status text.
        Select Case bbinmain.TyuSyu
            Case 1
                PlayName = "ビンゴ"
            Case 2
                PlayName = "抽選‐数字範囲"
            Case 3
                PlayName = "抽選‐外部データ"
            Case 4
                PlayName = "抽選‐取込画像"
        End Select

        ' GameChek runs before Doplay and DoPlayNM are read.
        bbinmain.GameChek()
        If bbinmain.Doplay = True Then
            LBNM.Text = PlayName & " が ゲーム中(" & CStr(bbinmain.DoPlayNM) & "回目)"
            LB1.Text = ""
        Else
            LBNM.Text = PlayName & " が 選択中"
            LB1.Text = "(ｸﾘｱ済)"
        End If

    End Sub
End Class
