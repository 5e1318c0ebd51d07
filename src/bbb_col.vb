' A settings form for the colors, font and optional lines of a large display, previewed on two
' sets of labels: the LB labels use foreground GSC1 and background GSC2, the LL labels use GSC3
' and GSC4. Load calls bbinmain.DataRead and copies the stored values onto the labels, radio
' buttons and text box. After that, every dialog or control change writes straight into the shared
' bbinmain fields and updates the preview at once. On this form, only the register button calls
' bbinmain.DataSet, and only after a Yes/No confirmation.
Imports System.Windows.Forms
Public Class bbb_col
    '------------------------------------------------------------------------------------------------------------------------------------
    Dim PreXX5 As Integer
    Dim PreYY5 As Integer
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub bin_col_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on FormClosed frees the form's controls and ColorDialog1 as soon as it closes,
        ' whether through the register button or the window's close box.
        Me.Dispose()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub bin_col_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This text is built before DataRead runs, so it shows whatever bbinmain held when the
        ' form opened; BT3_Click rebuilds the same text after a font change.
        LB101.Text = "画面解像度:" & bbinmain.Gam_W & "×" & bbinmain.Gam_H & "   " & "表示フォント:" & bbinmain.GSCFontName
        bbinmain.DataRead()
        ' Colors are kept in bbinmain as Win32 integers in 0x00BBGGRR order; pure red, for
        ' example, is stored as 255, and FromWin32(255) gives R=255, G=0, B=0. Only LB1 is
        ' converted, and the other LB labels copy it so all four stay identical.
        Me.LB1.ForeColor = ColorTranslator.FromWin32(bbinmain.GSC1)
        Me.LB2.ForeColor = Me.LB1.ForeColor
        Me.LB3.ForeColor = Me.LB1.ForeColor
        Me.LB5.ForeColor = Me.LB1.ForeColor

        Me.LB1.BackColor = ColorTranslator.FromWin32(bbinmain.GSC2)
        Me.LB2.BackColor = ColorTranslator.FromWin32(bbinmain.GSC2)
        Me.LB3.BackColor = ColorTranslator.FromWin32(bbinmain.GSC2)
        Me.LB5.BackColor = ColorTranslator.FromWin32(bbinmain.GSC2)

        ' Only Bold or Regular is built, at a fixed 72 points, and only for LB1 and LL1; the
        ' italic flag is never applied here, which matches the warning in BT3_Click.
        If bbinmain.GSCFontBold = True Then
            Me.LB1.Font = New System.Drawing.Font(bbinmain.GSCFontName, 72, FontStyle.Bold)
        Else
            Me.LB1.Font = New System.Drawing.Font(bbinmain.GSCFontName, 72, FontStyle.Regular)
        End If

        Me.LL1.ForeColor = ColorTranslator.FromWin32(bbinmain.GSC3)
        Me.LL2.ForeColor = Me.LL1.ForeColor
        Me.LL3.ForeColor = Me.LL1.ForeColor
        Me.LL5.ForeColor = Me.LL1.ForeColor

        Me.LL1.BackColor = ColorTranslator.FromWin32(bbinmain.GSC4)
        Me.LL2.BackColor = ColorTranslator.FromWin32(bbinmain.GSC4)
        Me.LL3.BackColor = ColorTranslator.FromWin32(bbinmain.GSC4)
        Me.LL5.BackColor = ColorTranslator.FromWin32(bbinmain.GSC4)

        If bbinmain.GSCFontBold = True Then
            Me.LL1.Font = New System.Drawing.Font(bbinmain.GSCFontName, 72, FontStyle.Bold)
        Else
            Me.LL1.Font = New System.Drawing.Font(bbinmain.GSCFontName, 72, FontStyle.Regular)
        End If

        ' Checking a radio button raises the CheckedChanged handlers, which write the same flag
        ' back into bbinmain and set the visibility again, so the values here and in those
        ' handlers must agree.
        If bbinmain.GSCMsg = True Then
            LB2.Visible = True
            LL2.Visible = True
            OP1.Checked = True
        Else
            LB2.Visible = False
            LL2.Visible = False
            OP2.Checked = True
        End If

        If bbinmain.GSCtry = True Then
            LB3.Visible = True
            LL3.Visible = True
            OP3.Checked = True
        Else
            LB3.Visible = False
            LL3.Visible = False
            OP4.Checked = True
        End If

        If bbinmain.K_CK1 = True Then
            LB5.Visible = True
            LL5.Visible = True
            OP5.Checked = True
        Else
            LB5.Visible = False
            LL5.Visible = False
            OP6.Checked = True
        End If

        ' Assigning TX1.Text raises TX1_TextChanged only when the text differs, which also stores
        ' StartST and rebuilds LB5; the next line covers the case where the text is unchanged and
        ' no event fires.
        TX1.Text = bbinmain.StartST
        ' LB5 previews the start text followed by a fixed suffix, so "A" gives "A１等".
        LB5.Text = TX1.Text & "１等"
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click
        ' ColorDialog1 is shared by four buttons, so its Color is reset each time to the current
        ' value of the label being edited; cancelling leaves both the labels and bbinmain
        ' unchanged.
        With ColorDialog1
            .AllowFullOpen = True
            .Color = Me.LB1.ForeColor
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.LB1.ForeColor = .Color
                Me.LB2.ForeColor = .Color
                Me.LB3.ForeColor = .Color
                Me.LB5.ForeColor = .Color
                ' ToOle writes the chosen color back in the integer form that Load reads with
                ' FromWin32; bbinmain holds the new value at once, but this form persists it only
                ' through CmdUpd_Click.
                bbinmain.GSC1 = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = Me.LB1.BackColor
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.LB1.BackColor = .Color
                Me.LB2.BackColor = .Color
                Me.LB3.BackColor = .Color
                Me.LB5.BackColor = .Color
                ' Same pattern as BT1_Click, but for the background of the LB labels, stored in
                ' GSC2.
                bbinmain.GSC2 = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim X As Long
        ' Any run-time error after this point jumps to L0, which shows Err.Description and exits
        ' without closing, so the edited values stay on screen for another attempt.
        On Error GoTo L0
        X = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        ' Answering No returns before DataSet, and the values the controls already placed in
        ' bbinmain stay in memory.
        If X = MsgBoxResult.No Then Exit Sub
        bbinmain.DataSet()
        X = MsgBox("登録しました！", MsgBoxStyle.Information, "画面設定")
        ' Close raises FormClosed, which disposes the form.
        Me.Close()
        Exit Sub
L0:
        X = MsgBox("登録時エラー！ " & vbCr & vbLf & Err.Description, MsgBoxStyle.Exclamation, "画面設定")
        Exit Sub
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
        Dim ft1size As Single
        Dim X As Long

        Dim fd1 As New FontDialog
        With fd1
            ft1size = Me.LB1.Font.Size
            .ShowColor = True
            ' Setting MinSize and MaxSize to the current size, which Load sets to 72, limits the
            ' size list to that single value, so only the face, style and color can change.
            .MinSize = ft1size
            .MaxSize = ft1size
            'フォントの初期値
            .Font = Me.LB1.Font
            '色の初期値
            .Color = ColorTranslator.FromWin32(bbinmain.GSC1)
            ' The dialog's color goes to the foreground of every LB label, as in BT1_Click, but
            ' the font goes only to LB1 and LL1, the two labels whose font Load sets.
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.LB1.ForeColor = .Color
                Me.LB2.ForeColor = .Color
                Me.LB3.ForeColor = .Color
                Me.LB5.ForeColor = .Color
                Me.LB1.Font = .Font
                Me.LL1.Font = .Font
                bbinmain.GSC1 = ColorTranslator.ToOle(.Color)
                bbinmain.GSCFontName = .Font.Name
                ' Bold and italic are both stored, but Load rebuilds the font from the bold flag
                ' only.
                bbinmain.GSCFontBold = .Font.Bold
                bbinmain.GSCFontItalic = .Font.Italic
            End If
            ' This check sits outside the OK branch, so the italic warning also appears after a
            ' cancelled dialog if the stored flag is already set.
            If bbinmain.GSCFontItalic = True Then
                X = MsgBox("斜体の設定は無効です。", MsgBoxStyle.Exclamation, "設定注意")
            End If
            ' The header label is rebuilt so that it shows the newly chosen font name.
            LB101.Text = "画面解像度:" & bbinmain.Gam_W & "×" & bbinmain.Gam_H & "   " & "表示フォント:" & bbinmain.GSCFontName
        End With
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub OP1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP1.CheckedChanged
        ' OP1 and OP2 form a pair, and toggling one raises CheckedChanged on both. Each handler
        ' sets GSCMsg and the LB2/LL2 visibility to the same result; for example, checking OP2
        ' gives False from OP2's first branch and from OP1's Else branch.
        If OP1.Checked = True Then
            bbinmain.GSCMsg = True
            Me.LB2.Visible = True
            Me.LL2.Visible = True
        Else
            bbinmain.GSCMsg = False
            Me.LB2.Visible = False
            Me.LL2.Visible = False
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP2.CheckedChanged
        If OP2.Checked = True Then
            bbinmain.GSCMsg = False
            Me.LB2.Visible = False
            Me.LL2.Visible = False
        Else
            bbinmain.GSCMsg = True
            Me.LB2.Visible = True
            Me.LL2.Visible = True
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub OP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP3.CheckedChanged
        ' GSCtry follows OP3 in the same way, showing or hiding LB3 and LL3, and
        ' OP4_CheckedChanged mirrors it.
        If OP3.Checked = True Then
            bbinmain.GSCtry = True
            Me.LB3.Visible = True
            Me.LL3.Visible = True
        Else
            bbinmain.GSCtry = False
            Me.LB3.Visible = False
            Me.LL3.Visible = False
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub OP4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP4.CheckedChanged
        If OP4.Checked = True Then
            bbinmain.GSCtry = False
            Me.LB3.Visible = False
            Me.LL3.Visible = False
        Else
            bbinmain.GSCtry = True
            Me.LB3.Visible = True
            Me.LL3.Visible = True
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub OP5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP5.CheckedChanged
        ' K_CK1 controls the LB5/LL5 line, whose LB5 text carries the start text from TX1.
        If OP5.Checked = True Then
            bbinmain.K_CK1 = True
            Me.LL5.Visible = True
            Me.LB5.Visible = True
        Else
            bbinmain.K_CK1 = False
            Me.LL5.Visible = False
            Me.LB5.Visible = False
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub OP6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OP6.CheckedChanged
        If OP6.Checked = True Then
            bbinmain.K_CK1 = False
            Me.LB5.Visible = False
            Me.LL5.Visible = False
        Else
            bbinmain.K_CK1 = True
            Me.LB5.Visible = True
            Me.LL5.Visible = True
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub TX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TX1.TextChanged
        ' Every keystroke stores the text straight into StartST, so an empty box stores an empty
        ' string and LB5 shows only the suffix.
        bbinmain.StartST = TX1.Text
        LB5.Text = TX1.Text & "１等"
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT4.Click
        With ColorDialog1
            .AllowFullOpen = True
            ' The LL labels have their own colors: the foreground is stored here in GSC3 and the
            ' background in BT5_Click as GSC4, and Load reads both with FromWin32.
            .Color = Me.LL1.ForeColor
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.LL1.ForeColor = .Color
                Me.LL2.ForeColor = .Color
                Me.LL3.ForeColor = .Color
                Me.LL5.ForeColor = .Color
                bbinmain.GSC3 = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT5.Click
        With ColorDialog1
            .AllowFullOpen = True
            .Color = Me.LL1.BackColor
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.LL1.BackColor = .Color
                Me.LL2.BackColor = .Color
                Me.LL3.BackColor = .Color
                Me.LL5.BackColor = .Color
                ' GSC4 is written in the same OLE integer form as the other three color fields.
                bbinmain.GSC4 = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
End Class
