' A settings form that edits twelve numbered rows, each with a count, a name, a colour swatch and
' two per-row setting numbers, plus a start/end range picked through four option buttons. On Load
' it fills its control arrays by looking up controls by name, attaches one shared set of handlers
' to each array, and copies the shared K_/L_ values into the boxes. The Enter, KeyDown and
' Validating handlers work together: Enter saves the old text in PreTxt, and Validating puts it
' back when it rejects input. CmdUpd_Click writes the boxes back to the shared values, checks the
' row total against the range size, then saves and closes.
Imports System.Windows.Forms

Imports System.Drawing

Public Class bin_data

	''' <summary>
	''' Names of the controls for each column, built in Load as a prefix plus the row index 0 to 11;
	''' Load and Piccol_Click use them with Controls(...) lookups.
	''' </summary>
	Dim TxtCtl1(11) As String
	Dim TxtCtl2(11) As String
	Dim TxtCtl3(11) As String
    Dim TxtCtl4(11) As String
    Dim TxtCtl5(11) As String

	''' <summary>
	''' Each array has twelve slots, one per row; the same index i names one row across all five
	''' arrays.
	''' </summary>
	Dim TxtN(11) As TextBox
	Dim TxtM(11) As TextBox
	Dim TxtG(11) As TextBox
	Dim TxtJ(11) As TextBox
    Dim PicCol(11) As PictureBox

	''' <summary>
	''' Text of the box last entered, saved by every *_Enter handler so that a rejected Validating
	''' can restore it.
	''' </summary>
	Dim PreTxt As Object

    '数字の設定-------------------------------------------------------
	Private Sub TxtN_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
		' The shared handler finds its row by passing the sender and the array to
		' CtrlArr.GetIndex; the same pattern repeats in every array handler below.
		Dim i As Integer = CtrlArr.GetIndex(sender, TxtN)
		TxtN(i).SelectionStart = 0
		TxtN(i).SelectAll()
		PreTxt = TxtN(i).Text

	End Sub

	Private Sub TxtN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Dim i As Integer = CtrlArr.GetIndex(sender, TxtN)
		' Enter and Down move to the next row, and Up to the previous one. Setting Handled stops
		' the TextBox from acting on the key itself.
		If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
			e.Handled = True
            If i < 11 Then
                TxtN(i + 1).Focus()
            Else
                ' Focus order runs TxtH1, TxtH2, the TxtN column, the TxtM column, the TxtG
                ' column, then CmdUpd.
                TxtM(0).Focus()
            End If
		ElseIf e.KeyCode = Keys.Up Then
			e.Handled = True
            If i = 0 Then
                ' Up from the first count row goes back to the range end box.
                TxtH2.Focus()
            Else
                TxtN(i - 1).Focus()
            End If
        Else
        End If
    End Sub

	Private Sub TxtM_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim i As Integer = CtrlArr.GetIndex(sender, TxtM)
		TxtM(i).SelectionStart = 0
		TxtM(i).SelectAll()
		PreTxt = TxtM(i).Text
	End Sub

	Private Sub TxtM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Dim i As Integer = CtrlArr.GetIndex(sender, TxtM)
		If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
			e.Handled = True
            If i < 11 Then
                TxtM(i + 1).Focus()
            Else
                TxtG(0).Focus()
            End If
		ElseIf e.KeyCode = Keys.Up Then
			e.Handled = True
            If i = 0 Then
                TxtN(11).Focus()
            Else
                TxtM(i - 1).Focus()
            End If
        Else
        End If
	End Sub

	'最初TG
	Private Sub TxtG_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim i As Integer = CtrlArr.GetIndex(sender, TxtG)
		TxtG(i).SelectionStart = 0
		TxtG(i).SelectAll()
		PreTxt = TxtG(i).Text
	End Sub

	Private Sub TxtG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Dim i As Integer = CtrlArr.GetIndex(sender, TxtG)
		If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
			e.Handled = True
            If i < 11 Then
                TxtG(i + 1).Focus()
            Else
                ' The last setting row leaves the grid for the register button.
                CmdUpd.Focus()
            End If
		ElseIf e.KeyCode = Keys.Up Then
			e.Handled = True
            If i = 0 Then
                TxtM(11).Focus()
            Else
                TxtG(i - 1).Focus()
            End If
        Else
        End If

	End Sub
    '-------------------------------------------------------------------------
    '最後TJ
    Private Sub TxtJ_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer = CtrlArr.GetIndex(sender, TxtJ)
        TxtJ(i).SelectionStart = 0
        TxtJ(i).SelectAll()
        PreTxt = TxtJ(i).Text
    End Sub

    Private Sub Txtj_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Dim i As Integer = CtrlArr.GetIndex(sender, TxtJ)
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            e.Handled = True
            If i < 11 Then
                TxtJ(i + 1).Focus()
            Else
                CmdUpd.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            If i = 0 Then
                ' The TxtJ column is not on the Down path from TxtG, so Up from its first row
                ' jumps to the last name row.
                TxtM(11).Focus()
            Else
                TxtJ(i - 1).Focus()
            End If
        Else
        End If
    End Sub
    '---------------------------------------------
	Private Sub TxtN_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		Dim TXTNUM As Long
		Dim i As Integer = CtrlArr.GetIndex(sender, TxtN)

		' Val reads leading digits and gives 0 for blank or non-numeric text. For example, "12abc"
		' becomes 12 and "abc" becomes 0.
		TXTNUM = Val(TxtN(i).Text)
		If TXTNUM < 0 Or 999999 < TXTNUM Then
			MsgBox("範囲外の数字です！(0-999999)", MsgBoxStyle.Information)
			TxtN(i).Text = PreTxt
			e.Cancel = True
		Else
            ' A count of 0 empties the whole row: the count, both setting boxes, the name and the
            ' swatch colour.
            If TXTNUM = 0 Then
                TxtN(i).Text = ""
                TxtG(i).Text = ""
                TxtJ(i).Text = ""
                TxtM(i).Text = ""
                PicCol(i).BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
            End If
		End If
    End Sub
    '最初TG
	Private Sub TxtG_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
		Dim TXTNUM As Long
        Dim i As Integer = CtrlArr.GetIndex(sender, TxtG)
		TXTNUM = Val(TxtG(i).Text)
		' Only the listed values pass. A blank box reads as 0 and is accepted, while 3 shows the
		' message, restores PreTxt and keeps focus through Cancel.
		Select Case TXTNUM
            Case 0, 1, 5, 10, 25, 50
            Case Else
                TXTNUM = MsgBox("設定数は1、5、10、25、50のいずれかです。", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "設定数の制限")
                TxtG(i).Text = PreTxt
                e.Cancel = True
		End Select
	End Sub
    '-------------最後TJJ
    Private Sub TxtJ_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim TXTNUM As Long
        Dim i As Integer = CtrlArr.GetIndex(sender, TxtJ)
        TXTNUM = Val(TxtJ(i).Text)
        ' Same check as TxtG_Validating, but the allowed set is 0, 1, 4 and 16.
        Select Case TXTNUM
            Case 0, 1, 4, 16
            Case Else
                TXTNUM = MsgBox("設定数は1、4、16のいずれかです。", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "設定数の制限")
                TxtJ(i).Text = PreTxt
                e.Cancel = True
        End Select
    End Sub
    '------------------------------------------------------
	Private Sub Piccol_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim i As Integer = CtrlArr.GetIndex(sender, PicCol)

		With ColorDialog1
            .AllowFullOpen = True
            ' Controls(TxtCtl3(i)) is the same control as PicCol(i), so the dialog opens on the
            ' swatch's current colour.
            .Color = Controls(TxtCtl3(i)).BackColor
            If .ShowDialog() = DialogResult.OK Then
                Controls(TxtCtl3(i)).BackColor = .Color
                ' The chosen colour is stored in K_COL right away as an OLE colour. CmdUpd_Click
                ' then re-reads every swatch anyway.
                K_COL(i) = System.Drawing.ColorTranslator.ToOle(.Color)
            End If
        End With
	End Sub

	Private Sub bin_data_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
    '抽選設定
	Private Sub bin_data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		Dim i As Integer

        ' The flag is cleared and the shared data is read before any box is filled, because the
        ' fill loop below copies from those values.
        HaikeiReadFlg = False
        DataRead()
        GameChek()

		For i = 0 To 11
            ' The count column is found through names starting with "TxtS", so TxtS0 in
            ' TxtH2_KeyDown is the same control as TxtN(0).
            TxtCtl1(i) = "TxtS" & i
            TxtCtl2(i) = "TxtM" & i
			TxtCtl3(i) = "Pic" & i
            TxtCtl4(i) = "TxTG" & i
            TxtCtl5(i) = "TxTJ" & i
		Next i

		For i = 0 To 11
            ' If a name is not found, the array slot stays Nothing, and AddHandler below would
            ' fail for that row.
            TxtN(i) = Me.Controls(TxtCtl1(i))
            TxtM(i) = Me.Controls(TxtCtl2(i))
            PicCol(i) = Me.Controls(TxtCtl3(i))
            TxtG(i) = Me.Controls(TxtCtl4(i))
            TxtJ(i) = Me.Controls(TxtCtl5(i))
		Next i

        ' Handlers are attached here, not with Handles, so one method serves all twelve rows of a
        ' column. The TxtM column gets no Validating handler, so names are not checked.
        For i = 0 To 11
            '-----------------------------------
            AddHandler TxtN(i).Enter, AddressOf TxtN_Enter
            AddHandler TxtN(i).Validating, AddressOf TxtN_Validating
            AddHandler TxtN(i).KeyDown, AddressOf TxtN_KeyDown
            '-----------------------------------
            AddHandler TxtM(i).Enter, AddressOf TxtM_Enter
            AddHandler TxtM(i).KeyDown, AddressOf TxtM_KeyDown
            '-----------------------------------
            AddHandler PicCol(i).Click, AddressOf Piccol_Click
            '-----------------------------------
            AddHandler TxtG(i).Enter, AddressOf TxtG_Enter
            AddHandler TxtG(i).Validating, AddressOf TxtG_Validating
            AddHandler TxtG(i).KeyDown, AddressOf TxtG_KeyDown
            '-----------------------------------
            '追加抽選-外部データ、取込画像の一括数設定
            AddHandler TxtJ(i).Enter, AddressOf TxtJ_Enter
            AddHandler TxtJ(i).Validating, AddressOf TxtJ_Validating
            AddHandler TxtJ(i).KeyDown, AddressOf Txtj_KeyDown
            '----------------------------------
        Next i

        For i = 0 To 11
            ' The "#" format shows 0 as an empty box, which matches TxtN_Validating clearing rows
            ' whose count is 0.
            TxtN(i).Text = Format(K_HON(i), "#")
            TxtM(i).Text = K_NAM(i)
            PicCol(i).BackColor = ColorTranslator.FromWin32(K_COL(i))
            TxtG(i).Text = Format(K_DIS(i), "#")
            '-----------------------------------
            '追加抽選-外部データ、取込画像の一括数設定
            TxtJ(i).Text = Format(L_DIS(i), "#")
            '-----------------------------------
        Next i

        ' Setting Checked raises that option's CheckedChanged when the state changes, which loads
        ' the range boxes and sets whether they are enabled. K_TX1 and K_TX2 are then copied from
        ' the same pair.
        Select Case TyuSyu
            Case 1
                OP1.Checked = True
				K_TX1 = K_TA1
				K_TX2 = K_TA2
            Case 2
                OP2.Checked = True
				K_TX1 = K_TB1
				K_TX2 = K_TB2
            Case 3
                OP3.Checked = True
				K_TX1 = K_TC1
				K_TX2 = K_TC2
            Case 4
                OP4.Checked = True
				K_TX1 = K_TD1
				K_TX2 = K_TD2
            ' Any TyuSyu outside 1 to 4 falls back to option 2, and TyuSyu is rewritten to match.
            Case Else
                OP2.Checked = True
                TyuSyu = 2
				K_TX1 = K_TB1
				K_TX2 = K_TB2
        End Select
        TxtH1.Text = K_TX1
		TxtH2.Text = K_TX2
        ' USENM counts the range with both ends included. For example, 1 to 100 gives 100 - 1 + 1
        ' = 100.
        USENM = K_TX2 - K_TX1 + 1

        ' While Doplay is set, the range boxes, FRM1 and the count column are locked, and LB7 is
        ' shown. This runs after the option handlers, so it overrides the Enabled state they set.
        If Doplay Then
            TxtH1.Enabled = False
            TxtH2.Enabled = False
            FRM1.Enabled = False

            For i = 0 To 11
                Controls(TxtCtl1(i)).Enabled = False
            Next i
            LB7.Visible = True
        Else
            LB7.Visible = False
        End If

    End Sub

	Private Sub TxtH1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtH1.Enter
		TxtH1.SelectionStart = 0
		TxtH1.SelectAll()
	End Sub

	Private Sub TxtH1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtH1.KeyDown
		If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
			e.Handled = True
			TxtH2.Focus()
        Else

        End If
    End Sub

	Private Sub TxtH1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtH1.Validating
        ' The text is compared as a number; a blank box (zero is shown blank) or letters count as 0.
        If Val(TxtH1.Text) < 0 Or 999999 < Val(TxtH1.Text) Then
			MsgBox("範囲外の数字です！(0-999999)", MsgBoxStyle.Information)
			e.Cancel = True
		Else
			' Only a value that passes the range check reaches K_TX1. The box is then reformatted
			' from the stored number.
			K_TX1 = Val(TxtH1.Text)
			TxtH1.Text = Format(K_TX1, "#;;")
		End If
	End Sub

	Private Sub TxtH2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtH2.Enter
		TxtH2.SelectionStart = 0
		TxtH2.SelectAll()
	End Sub

	Private Sub TxtH2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtH2.KeyDown
		If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
			e.Handled = True
            TxtS0.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
            TxtH1.Focus()
        Else
        End If
    End Sub

	Private Sub TxtH2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtH2.Validating
        If Val(TxtH2.Text) < 0 Or 999999 < Val(TxtH2.Text) Then
			MsgBox("範囲外の数字です！(0-999999)", MsgBoxStyle.Information)
			e.Cancel = True
		ElseIf Val(TxtH2.Text) < Val(TxtH1.Text) Then
			MsgBox("開始の数より小さい！", MsgBoxStyle.Information)
			e.Cancel = True
		Else
			K_TX2 = Val(TxtH2.Text)
			TxtH2.Text = Format(K_TX2, "#;;")
		End If
	End Sub

	Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim i As Integer
        Dim ans As Short
        Dim T As Long
        ' Any runtime error jumps to ENDER, which shows the error text and leaves the form open.
        ' For example, a blank range box makes the CDbl below fail.
        On Error GoTo ENDER
        ans = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
        If ans = vbYes Then
            ' Only the checked option's range pair is overwritten with the box text. The other
            ' three pairs keep their values.
            If OP1.Checked Then
                TyuSyu = 1
                K_TA1 = TxtH1.Text
                K_TA2 = TxtH2.Text
            End If
            If OP2.Checked Then
                TyuSyu = 2
                K_TB1 = TxtH1.Text
                K_TB2 = TxtH2.Text
            End If
            If OP3.Checked Then
                TyuSyu = 3
                K_TC1 = TxtH1.Text
                K_TC2 = TxtH2.Text
            End If
            If OP4.Checked Then
                TyuSyu = 4
                K_TD1 = TxtH1.Text
                K_TD2 = TxtH2.Text
            End If

            ' T adds up the counts of all twelve rows while the boxes are copied back.
            T = 0
            For i = 0 To 11
                K_HON(i) = Val(TxtN(i).Text)
                K_NAM(i) = TxtM(i).Text
                K_COL(i) = ColorTranslator.ToOle(PicCol(i).BackColor)
                K_DIS(i) = Val(TxtG(i).Text)
                '----------------------------------------
                '追加抽選-外部データ、取込画像の一括数設定
                L_DIS(i) = Val(TxtJ(i).Text)
                T = T + K_HON(i)
            Next i

            USENM = CDbl(TxtH2.Text) - CDbl(TxtH1.Text) + 1
            ' The total is checked for every option except 1. For example, counts adding to 120
            ' with a range of 1 to 100 are rejected, and the form stays open without saving.
            If TyuSyu <> 1 And T > USENM Then
                ans = MsgBox("当たり本数が抽選本数より多い！" + vbCrLf + "登録できません。", MsgBoxStyle.Exclamation, "本数調整")
                Exit Sub
            Else
                DataSet()
                ' DataSet runs every time, but FileInit and FileInit_BOZ are skipped while Doplay
                ' is set.
                If Doplay = False Then
                    FileInit()
                    FileInit_BOZ()
                End If
                ans = MsgBox("登録しました！", MsgBoxStyle.Information, "抽選設定")
            End If
            Close()
        End If

        Exit Sub
' Reached only through On Error. A normal path leaves by the Exit Sub above.
ENDER:
        ans = MsgBox("登録時エラー！ " + vbCrLf + Err.Description, MsgBoxStyle.Exclamation, "抽選設定")
    End Sub

	''' <summary>
	''' The label only shows a message. It is visible only when Load finds Doplay set.
	''' </summary>
	Private Sub LB7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB7.Click
		Dim ans As Short
		ans = MsgBox("ゲーム－新規ゲームで" & vbCrLf & "抽選ゲームをクリアしてください！", MsgBoxStyle.Information, "編集について")
	End Sub

    '組合せの選択
    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged
        TxtH1.Text = K_TA1
        TxtH2.Text = K_TA2
        USENM = K_TA2 - K_TA1 + 1
        TxtH1.Enabled = False
        TxtH2.Enabled = False
    End Sub

    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        TxtH1.Text = K_TB1
        TxtH2.Text = K_TB2
        USENM = K_TB2 - K_TB1 + 1
        TxtH1.Enabled = True
        TxtH2.Enabled = True
    End Sub

    Private Sub OP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP3.CheckedChanged
        TxtH1.Text = K_TC1
        TxtH2.Text = K_TC2
        USENM = K_TC2 - K_TC1 + 1
        TxtH1.Enabled = True
        TxtH2.Enabled = True
    End Sub

    Private Sub OP4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP4.CheckedChanged
        TxtH1.Text = K_TD1
        TxtH2.Text = K_TD2
        USENM = K_TD2 - K_TD1 + 1
        TxtH1.Enabled = True
        TxtH2.Enabled = True
    End Sub

    ''' <summary>
    ''' Both buttons open another form modally, so this form waits until that form closes.
    ''' </summary>
    Private Sub CmdST3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdST3.Click
        set_f3.ShowDialog()
    End Sub

    Private Sub CmdST4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdST4.Click
        bin_gamf.ShowDialog()
    End Sub


    Private Sub TxtS11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtS11.TextChanged

    End Sub
End Class
