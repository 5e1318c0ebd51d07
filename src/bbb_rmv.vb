''' <summary>
''' Exclusion numbers: up to 200 numbers that the draw screens never draw. They are kept in
''' ExtNum(1 .. ExtNumSuu) and saved with DataSet.
''' </summary>
Public Class bbb_rmv

    ''' <summary>
    ''' The current draw type's range. A number outside it is refused.
    ''' </summary>
    Dim RmvMin As Long
    Dim RmvMax As Long

    ''' <summary>
    ''' Holds the box's text from its Enter handler so a refused number can be put back.
    ''' </summary>
    Dim PreTxt As Object

    Private Sub bbb_rmv_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bbb_rmv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        On Error GoTo sekt

        'パラメーター読み出し
        HaikeiReadFlg = False
        DataRead()

        ' The range follows the draw type, as bin_data shows it. Type 3 never reaches here: the
        ' menu refuses it.
        Select Case TyuSyu
            Case 1
                RmvMin = K_TA1
                RmvMax = K_TA2
            Case 4
                RmvMin = K_TD1
                RmvMax = K_TD2
            Case Else
                RmvMin = K_TB1
                RmvMax = K_TB2
        End Select

        LB2.Text = "範囲 : " & CStr(RmvMin) & " - " & CStr(RmvMax)

        'パラメーター設定
        LIST1.Items.Clear()
        For i = 1 To ExtNumSuu
            LIST1.Items.Add(CStr(ExtNum(i)))
        Next i

        TXT1.Text = ""
        PreTxt = ""
        Call KazuHyo()

        Exit Sub

sekt:
        Dim MSTOUT As Short
        MSTOUT = MsgBox("環境データが不正です。" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Shows how many of the 200 places are used.
    ''' </summary>
    Private Sub KazuHyo()
        LB1.Text = CStr(LIST1.Items.Count) & " / 200"
    End Sub

    Private Sub TXT1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT1.Enter
        TXT1.SelectionStart = 0
        TXT1.SelectAll()
        PreTxt = TXT1.Text
    End Sub

    Private Sub TXT1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT1.KeyDown
        ' Enter adds the number, the same as the add button.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            CmdAdd.PerformClick()
        End If
    End Sub

    Private Sub CmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAdd.Click
        Dim TXTNUM As Long
        Dim ans As Short

        ' An empty box adds nothing.
        If Trim(TXT1.Text) = "" Then
            TXT1.Focus()
            Exit Sub
        End If

        TXTNUM = Val(TXT1.Text)
        If TXTNUM < RmvMin Or RmvMax < TXTNUM Then
            ans = MsgBox("範囲外の数字です！(" & CStr(RmvMin) & "-" & CStr(RmvMax) & ")", MsgBoxStyle.Information)
            TXT1.Text = PreTxt
            TXT1.Focus()
            Exit Sub
        End If

        If LIST1.Items.Contains(CStr(TXTNUM)) Then
            ans = MsgBox("既に登録されている数字です！", MsgBoxStyle.Information, "除外数")
            TXT1.Text = PreTxt
            TXT1.Focus()
            Exit Sub
        End If

        ' ExtNum holds 200 numbers, so a 201st is refused.
        If LIST1.Items.Count >= 200 Then
            ans = MsgBox("除外数は200個までです！", MsgBoxStyle.Information, "設定数の制限")
            TXT1.Text = PreTxt
            TXT1.Focus()
            Exit Sub
        End If

        LIST1.Items.Add(CStr(TXTNUM))
        Call KazuHyo()

        TXT1.Text = ""
        PreTxt = ""
        TXT1.Focus()

    End Sub

    Private Sub CmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDel.Click
        Dim ret As Short

        If LIST1.SelectedIndex < 0 Then
            ret = MsgBox("数字が選択されていません！", vbInformation, "未選択")
            Exit Sub
        End If

        LIST1.Items.RemoveAt(LIST1.SelectedIndex)
        Call KazuHyo()

    End Sub

    Private Sub CmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr.Click
        Dim Ans As Short

        Ans = MsgBox("すべての数字をクリアしますか？" _
            , vbInformation + vbYesNo, "確認")

        If Ans <> vbYes Then Exit Sub

        LIST1.Items.Clear()
        Call KazuHyo()

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any error jumps to L0, which shows its description and leaves the form open.
        On Error GoTo L0

        Dim i As Integer
        Dim ir As Short

        ir = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        If ir <> vbYes Then
            Exit Sub
        End If

        ' The list is packed into ExtNum(1 .. n) and the rest is zeroed, so the draw loops, which
        ' stop at ExtNumSuu, see only these numbers.
        For i = 1 To 200
            If i <= LIST1.Items.Count Then
                ExtNum(i) = CLng(LIST1.Items(i - 1))
            Else
                ExtNum(i) = 0
            End If
        Next i
        ExtNumSuu = LIST1.Items.Count

        'パラメーターセット
        DataSet()

        ir = MsgBox("登録しました！", MsgBoxStyle.Information, "除外数設定")

        Me.Close()

        Exit Sub

L0:
        ir = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "除外数設定")

        Exit Sub

    End Sub
End Class
