' Lets the user set up and print sheets of 5x5 grids of random numbers, each with a title taken
' from TXT1. Load fills the controls from shared settings and lists the installed printers;
' CmdUpdate writes the controls back and calls DataSet. Each call of pd_PrintPage refills the
' shared array PPDAT through DATA_CREAT or DATA_CREAT2 before drawing, so every preview, printed
' copy and grid gets its own numbers. Printing to the CMB1 printer goes through pd_PrintBitmap,
' which renders pd_PrintPage onto a bitmap, while the preview calls pd_PrintPage directly.
Imports System.Drawing.Printing

Public Class bin_prn
    ''' <summary>
    ''' Holds the 25 numbers of one grid in row-major order: index = column + 5 * row, with columns
    ''' and rows 0 to 4. It is written by DATA_CREAT or DATA_CREAT2 and read by pd_PrintPage right
    ''' after.
    ''' </summary>
    Dim PPDAT(24) As Integer
    Dim PreDat
    Dim PrevOut As Boolean
    ''' <summary>
    ''' True only when Load found at least one installed printer. Both print buttons refuse to run
    ''' while it is False, and it also stays False if Load fails before reaching the printer list.
    ''' </summary>
    Dim PrnUSE As Boolean

    ''' <summary>
    ''' The form is disposed on close, so a closed instance cannot be shown again.
    ''' </summary>
    Private Sub bin_prn_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bin_prn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error while copying the stored settings into the controls jumps to L0 and skips the
        ' printer list, so PrnUSE stays False and printing is blocked.
        On Error GoTo L0

        OP1.Checked = PSET1
        OP2.Checked = PSET2
        OP3.Checked = PSET3
        OP4.Checked = PSET4
        TXT1.Text = Phyox
        TXT2.Text = Psuu
        TXT3.Text = Lmar5
        TXT4.Text = Tmar5

        '・プリンタの一覧を作成し表示する
        CMB1.Items.Clear()

        Dim prn As String
        'PrinterSettings.InstalledPrintersプロパティから
        'インストールされているプリンタ名のコレクションを取得できる
        For Each prn In PrinterSettings.InstalledPrinters
            CMB1.Items.Add(prn)
        Next

        If CMB1.Items.Count >= 1 Then
            '・デフォルトのプリンタを選択する
            Dim pd As New PrintDocument() '印刷ドキュメント
            Dim defPrinterName As String = pd.PrinterSettings.PrinterName

            ' A stored printer name is shown as is, even when it is not among the installed ones;
            ' otherwise the default printer of a fresh PrintDocument is preselected.
            If PrinterX = "" Then
                CMB1.Text = defPrinterName
            Else
                CMB1.Text = PrinterX
            End If

            PrnUSE = True
        Else
            PrnUSE = False
        End If

        Exit Sub

L0:
        Dim I As Int64
        I = MsgBox("登録データ不正です！", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Sets Eflg to True when NM equals any of PPDAT(0) to PPDAT(jx), else False. Each mismatch
    ''' resets Eflg, and a match stops the scan so that True is kept. With jx below 0 the loop never
    ''' runs and Eflg keeps its incoming value, so callers pass jx of 0 or more.
    ''' </summary>
    Private Sub DATA_CR2(ByVal NM As Integer, ByVal jx As Integer, ByRef Eflg As Boolean)
        Dim I As Object
        For I = 0 To jx
            If NM = PPDAT(I) Then
                Eflg = True
                Exit For
            Else
                Eflg = False
            End If
        Next I
    End Sub

    Private Sub DATA_CREAT()
        Dim EDAT As Boolean
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim N As Integer

        Call Randomize()
        I = 0
        Do
            For J = 0 To 4
                ' Rnd is in [0,1), so Int gives 1 to 15 before the offset is added. For I = 2 and
                ' Rnd = 0.5, this yields Int(7.5 + 1 + 30) = 38.
                N = Int((15 * Rnd()) + 1 + (15 * I))
                If J >= 1 Then
                    Do
                        EDAT = False
                        For K = 0 To J - 1
                            If PPDAT(I + (5 * K)) = N Then
                                EDAT = True
                            End If
                        Next K
                        If EDAT = False Then Exit Do
                        N = Int((15 * Rnd()) + 1 + (15 * I))
                    Loop
                End If
                PPDAT(I + (5 * J)) = N
            Next J
            I = I + 1
        Loop Until I > 4
    End Sub

    ''' <summary>
    ''' Fills all 25 cells with distinct numbers from 1 to 75, placed in any column, and rejects
    ''' repeats through DATA_CR2 against the cells already filled. Since 75 candidates exceed 25
    ''' cells, the redraw loop always finds a free value.
    ''' </summary>
    Private Sub DATA_CREAT2()
        Dim EDAT As Boolean
        Dim I As Integer
        Dim N As Integer

        Call Randomize()
        I = 0
        Do
            N = Int((75 * Rnd()) + 1)
            If I >= 1 Then
                Do
                    Call DATA_CR2(N, I - 1, EDAT)
                    If EDAT = False Then Exit Do
                    N = Int((75 * Rnd()) + 1)
                Loop
            End If
            PPDAT(I) = N
            I = I + 1
        Loop Until I > 24
    End Sub

    Private Sub TXT2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT2.Enter
        TXT2.SelectionStart = 0
        TXT2.SelectAll()
    End Sub

    Private Sub TXT2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT2.KeyDown
        ' Leaving the box by Enter or Down moves focus to the register button, which also fires
        ' the clamp in TXT2_LostFocus.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            'ENTERなら移動
            CmdUpdate.Focus()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub TXT2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT2.LostFocus
        ' Clamps the copy count to 1..1000. Val turns blank or non-numeric text into 0, which then
        ' becomes 1.
        If Val(TXT2.Text) < 1 Then
            TXT2.Text = "1"
        End If
        If Val(TXT2.Text) > 1000 Then
            TXT2.Text = "1000"
        End If
    End Sub

    ''' <summary>
    ''' The preview uses a PrintDocument with the default printer and page settings, not the CMB1
    ''' printer or the A4 choice, and draws pd_PrintPage directly rather than through the bitmap.
    ''' </summary>
    Private Sub CmdRev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRev.Click
        If PrnUSE = False Then
            Dim res As Int16
            res = MsgBox("プリンタが設定されません!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim pd As New PrintDocument()

        'PrintPageイベントハンドラの追加
        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        Dim Pform As New PrintPreviewDialog
        Pform.Document = pd
        Pform.ShowDialog()
        Pform.Dispose()
        pd.Dispose()

    End Sub

    Private Sub CmdPrn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrn.Click
        Dim res As Int16
        Dim I As Integer
        Dim PSF = False
        If PrnUSE = False Then
            res = MsgBox("プリンタが設定されません!", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim pd As New PrintDocument()

        'PrintPageイベントハンドラの追加
        AddHandler pd.PrintPage, AddressOf pd_PrintBitmap

        pd.PrinterSettings.PrinterName = CMB1.Text
        pd.DefaultPageSettings.Landscape = False

        Dim psize As PaperSize
        ' Takes the first paper size whose kind is A4 or whose name is exactly A4; if there is
        ' none, printing is aborted.
        For Each psize In pd.PrinterSettings.PaperSizes
            If psize.Kind = PaperKind.A4 Or psize.PaperName = "A4" Then
                pd.DefaultPageSettings.PaperSize = psize
                PSF = True
                Exit For
            End If
        Next

        If PSF = False Then
            res = MsgBox("Ａ４縦の設定ができませんでした！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        res = MsgBox("出力しますか？ (" & TXT2.Text & "部)", MsgBoxStyle.YesNo, "確認")
        If res <> vbYes Then Exit Sub
        ' Val of the count is taken once, at the start of the loop. Each Print raises PrintPage
        ' anew, so each copy gets freshly generated numbers. A count of 0 or below prints nothing.
        For I = 1 To Val(TXT2.Text)
            pd.Print()
        Next I
    End Sub

    Private Sub pd_PrintBitmap(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Mono's PostScript printing places text in points whatever the page unit, while lines
        ' follow it, so the page is drawn on a bitmap of the page's size, as the preview does, and
        ' the bitmap is printed over the whole page.
        Dim bmp As New Bitmap(e.PageBounds.Width, e.PageBounds.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.Clear(Color.White)
        ' pd_PrintPage gets the bitmap's Graphics but the real margin and page bounds, so its
        ' layout arithmetic matches the preview's.
        pd_PrintPage(sender, New PrintPageEventArgs(g, e.MarginBounds, e.PageBounds, e.PageSettings))
        ' The bitmap has one pixel per page unit and is stretched over the full page bounds.
        e.Graphics.DrawImage(bmp, e.PageBounds)
        g.Dispose()
        bmp.Dispose()
    End Sub

    ''' <summary>
    ''' Draws either one large grid (OP3) or two smaller grids, one per half page (OP4), each with
    ''' TXT1 as a title above it; with neither checked, the page stays blank. Sizes are fractions of
    ''' PageBounds, offset by the margins from TXT3 and TXT4, rather than taken from MarginBounds.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim Posy As Integer

        Dim posx1 As Integer
        Dim mx As Object

        Dim STY As Integer
        Dim STX As Integer
        Dim STP As Integer
        Dim STP1 As Integer
        Dim STP2 As Integer
        Dim STP3 As Integer
        Dim STP4 As Integer
        Dim STP5 As Integer
        Dim STP6 As Integer
        Dim ENP As Integer
        Dim ENP1 As Integer
        Dim ENP2 As Integer
        Dim ENP3 As Integer
        Dim ENP4 As Integer
        Dim ENP5 As Integer


        Dim P1 As New Pen(Color.Black, 3)
        Dim P2 As New Pen(Color.Black, 5)
        P2.DashStyle = Drawing2D.DashStyle.Dot
        Dim SizeW As Integer
        Dim SizeH As Integer
        '印刷領域の左上の座標を指定
        Dim marginX As Integer
        Dim marginY As Integer

        SizeW = e.MarginBounds.Width
        SizeH = e.MarginBounds.Height

        ' 用紙の物理サイズを取得
        Dim physicalW As Integer = e.PageBounds.Width
        Dim physicalH As Integer = e.PageBounds.Height

        ' The margins come from the text boxes and are in the same units as PageBounds. A blank or
        ' non-numeric box counts as 0.
        marginX = Val(TXT3.Text)
        marginY = Val(TXT4.Text)

        '90mmサイズのシール
        If OP3.Checked = True Then
            Dim FP As System.Drawing.Font = New Font("ＭＳ明朝", 36, FontStyle.Bold)
            Dim fontH As Single = FP.GetHeight(e.Graphics)
            Dim H1 As Integer
            Dim sizew1 As Integer
            ' Five rows share 70% of the page height. An A4 PageBounds of 827 x 1169 gives H1 =
            ' Int(163.66) = 163 and, below, sizew1 = Int(115.78) = 115, so the grid spans 575 x
            ' 815.
            H1 = Int(0.7 * physicalH / 5)


            ' The grid starts 1.3 font heights below the top margin, which leaves room for the
            ' title drawn at marginY.
            STY = marginY + Int(fontH * 1.3)
            STP = STY + H1
            STP1 = STY + (2 * H1)
            STP2 = STY + (3 * H1)
            STP3 = STY + (4 * H1)
            STP4 = STY + (5 * H1)

            sizew1 = Int(0.7 * physicalW / 5)
            STX = marginX
            STP5 = STX + sizew1
            STP6 = STX + (2 * sizew1)
            ENP = STX + (3 * sizew1)
            ENP1 = STX + (4 * sizew1)
            ENP2 = STX + (5 * sizew1)

            e.Graphics.DrawLine(P1, STX, STY, ENP2, STY)
            e.Graphics.DrawLine(P1, STX, STP4, ENP2, STP4)
            e.Graphics.DrawLine(P1, STX, STY, STX, STP4)
            e.Graphics.DrawLine(P1, ENP2, STY, ENP2, STP4)

            Dim TXTSIZE As SizeF
            TXTSIZE = e.Graphics.MeasureString(TXT1.Text, FP)

            Dim SX1 As Integer
            SizeW = TXTSIZE.Width
            ' Centres the title within the 70% width that the grid occupies, measured from
            ' marginX.
            SX1 = marginX + Int((0.7 * physicalW - SizeW) / 2)
            e.Graphics.DrawString(TXT1.Text, FP, Brushes.Black, SX1, marginY)

            e.Graphics.DrawLine(Pens.Black, STX, STP, ENP2, STP)
            e.Graphics.DrawLine(Pens.Black, STX, STP1, ENP2, STP1)
            e.Graphics.DrawLine(Pens.Black, STX, STP2, ENP2, STP2)
            e.Graphics.DrawLine(Pens.Black, STX, STP3, ENP2, STP3)

            e.Graphics.DrawLine(Pens.Black, STP5, STY, STP5, STP4)
            e.Graphics.DrawLine(Pens.Black, STP6, STY, STP6, STP4)
            e.Graphics.DrawLine(Pens.Black, ENP, STY, ENP, STP4)
            e.Graphics.DrawLine(Pens.Black, ENP1, STY, ENP1, STP4)

            ' OP1 selects the per-column ranges and the FR centre; otherwise the 25 numbers come
            ' from the whole 1-75 range.
            If OP1.Checked = True Then
                DATA_CREAT()
            Else
                DATA_CREAT2()
            End If
            Dim posy1 As Integer

            ' Text sits a quarter row below each row line and a sixth of a column in from each
            ' column line.
            posy1 = STY + Int(H1 / 4)
            For mx = 0 To 4
                posx1 = STX + (sizew1 * mx) + Int(sizew1 / 6)
                ' Pads the formatted number with leading spaces to two characters so that one- and
                ' two-digit values line up; for example, 7 becomes a space followed by 7.
                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx), "##"), 2), FP, Brushes.Black, posx1, posy1)

                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 5), "##"), 2), FP, Brushes.Black, posx1, posy1 + H1)

                ' Under OP1 the centre cell, PPDAT(12), is drawn as FR instead of its number.
                If mx = 2 And OP1.Checked = True Then
                    e.Graphics.DrawString("FR ", FP, Brushes.Black, posx1, posy1 + (2 * H1))
                Else
                    e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 10), "##"), 2), FP, Brushes.Black, posx1, posy1 + (2 * H1))
                End If


                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 15), "##"), 2), FP, Brushes.Black, posx1, posy1 + (3 * H1))
                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 20), "##"), 2), FP, Brushes.Black, posx1, posy1 + (4 * H1))
            Next mx
            FP.Dispose()
        End If
        '75mmサイズのシール
        If OP4.Checked = True Then
            Dim FP As System.Drawing.Font = New Font("ＭＳ明朝", 25, FontStyle.Bold)
            Dim fontH As Single = FP.GetHeight(e.Graphics)
            Dim H1 As Integer
            Dim sizew1 As Integer
            ' Ten row heights fit the page height here, so each grid takes 35% of it. With an A4
            ' height of 1169, H1 = 81; below, sizew1 = Int(0.5 * 827 / 5) = 82.
            H1 = Int(0.7 * physicalH / 10)


            STY = marginY + Int(fontH * 1.3)
            STP = STY + H1
            STP1 = STY + (2 * H1)
            STP2 = STY + (3 * H1)
            STP3 = STY + (4 * H1)
            STP4 = STY + (5 * H1)

            sizew1 = Int(0.5 * physicalW / 5)
            ' Indents the grid by a tenth of the page width. The Double quotient is rounded on
            ' assignment, so a width of 827 gives 83.
            STX = marginX + (physicalW / 10)
            STP5 = STX + sizew1
            STP6 = STX + (2 * sizew1)
            ENP = STX + (3 * sizew1)
            ENP1 = STX + (4 * sizew1)
            ENP2 = STX + (5 * sizew1)

            e.Graphics.DrawLine(P1, STX, STY, ENP2, STY)
            e.Graphics.DrawLine(P1, STX, STP4, ENP2, STP4)
            e.Graphics.DrawLine(P1, STX, STY, STX, STP4)
            e.Graphics.DrawLine(P1, ENP2, STY, ENP2, STP4)

            Dim TXTSIZE As SizeF
            TXTSIZE = e.Graphics.MeasureString(TXT1.Text, FP)

            Dim SX1 As Integer
            SizeW = TXTSIZE.Width
            ' The 70% centring width still fits this grid: the grid spans from one tenth to six
            ' tenths of the width, whose middle is also at 35%.
            SX1 = marginX + Int((0.7 * physicalW - SizeW) / 2)
            e.Graphics.DrawString(TXT1.Text, FP, Brushes.Black, SX1, marginY)

            e.Graphics.DrawLine(Pens.Black, STX, STP, ENP2, STP)
            e.Graphics.DrawLine(Pens.Black, STX, STP1, ENP2, STP1)
            e.Graphics.DrawLine(Pens.Black, STX, STP2, ENP2, STP2)
            e.Graphics.DrawLine(Pens.Black, STX, STP3, ENP2, STP3)

            e.Graphics.DrawLine(Pens.Black, STP5, STY, STP5, STP4)
            e.Graphics.DrawLine(Pens.Black, STP6, STY, STP6, STP4)
            e.Graphics.DrawLine(Pens.Black, ENP, STY, ENP, STP4)
            e.Graphics.DrawLine(Pens.Black, ENP1, STY, ENP1, STP4)

            If OP1.Checked = True Then
                DATA_CREAT()
            Else
                DATA_CREAT2()
            End If
            Dim posy1 As Integer

            posy1 = STY + Int(H1 / 4)
            For mx = 0 To 4
                posx1 = STX + (sizew1 * mx) + Int(sizew1 / 8)
                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx), "##"), 2), FP, Brushes.Black, posx1, posy1)

                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 5), "##"), 2), FP, Brushes.Black, posx1, posy1 + H1)

                If mx = 2 And OP1.Checked = True Then
                    e.Graphics.DrawString("FR ", FP, Brushes.Black, posx1, posy1 + (2 * H1))
                Else
                    e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 10), "##"), 2), FP, Brushes.Black, posx1, posy1 + (2 * H1))
                End If


                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 15), "##"), 2), FP, Brushes.Black, posx1, posy1 + (3 * H1))
                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 20), "##"), 2), FP, Brushes.Black, posx1, posy1 + (4 * H1))
            Next mx


            Dim SY2 As Integer

            ' The second grid repeats the first half-page layout shifted down by half the page
            ' height, keeping STX and the column positions from above.
            SY2 = Int(physicalH / 2)
            H1 = Int(0.7 * physicalH / 10)

            STY = marginY + Int(fontH * 1.3) + SY2
            STP = STY + H1
            STP1 = STY + (2 * H1)
            STP2 = STY + (3 * H1)
            STP3 = STY + (4 * H1)
            STP4 = STY + (5 * H1)

            e.Graphics.DrawLine(P1, STX, STY, ENP2, STY)
            e.Graphics.DrawLine(P1, STX, STP4, ENP2, STP4)
            e.Graphics.DrawLine(P1, STX, STY, STX, STP4)
            e.Graphics.DrawLine(P1, ENP2, STY, ENP2, STP4)


            TXTSIZE = e.Graphics.MeasureString(TXT1.Text, FP)

            SizeW = TXTSIZE.Width
            SX1 = marginX + Int((0.7 * physicalW - SizeW) / 2)
            e.Graphics.DrawString(TXT1.Text, FP, Brushes.Black, SX1, marginY + SY2)

            e.Graphics.DrawLine(Pens.Black, STX, STP, ENP2, STP)
            e.Graphics.DrawLine(Pens.Black, STX, STP1, ENP2, STP1)
            e.Graphics.DrawLine(Pens.Black, STX, STP2, ENP2, STP2)
            e.Graphics.DrawLine(Pens.Black, STX, STP3, ENP2, STP3)

            e.Graphics.DrawLine(Pens.Black, STP5, STY, STP5, STP4)
            e.Graphics.DrawLine(Pens.Black, STP6, STY, STP6, STP4)
            e.Graphics.DrawLine(Pens.Black, ENP, STY, ENP, STP4)
            e.Graphics.DrawLine(Pens.Black, ENP1, STY, ENP1, STP4)

            ' Regenerates PPDAT, so the lower grid gets different numbers from the upper one.
            If OP1.Checked = True Then
                DATA_CREAT()
            Else
                DATA_CREAT2()
            End If

            posy1 = STY + Int(H1 / 4)
            For mx = 0 To 4
                posx1 = STX + (sizew1 * mx) + Int(sizew1 / 8)
                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx), "##"), 2), FP, Brushes.Black, posx1, posy1)

                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 5), "##"), 2), FP, Brushes.Black, posx1, posy1 + H1)

                If mx = 2 And OP1.Checked = True Then
                    e.Graphics.DrawString("FR ", FP, Brushes.Black, posx1, posy1 + (2 * H1))
                Else
                    e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 10), "##"), 2), FP, Brushes.Black, posx1, posy1 + (2 * H1))
                End If


                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 15), "##"), 2), FP, Brushes.Black, posx1, posy1 + (3 * H1))
                e.Graphics.DrawString(XString.Right("  " & Format(PPDAT(mx + 20), "##"), 2), FP, Brushes.Black, posx1, posy1 + (4 * H1))
            Next mx
            FP.Dispose()
        End If
        P1.Dispose()
        P2.Dispose()
    End Sub

    ''' <summary>
    ''' After confirmation, copies every control value into the shared settings, calls DataSet and
    ''' closes. An error at any step shows its description and leaves the form open, with any
    ''' settings assigned before the failure already changed.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        On Error GoTo L0
        Dim res As Int16

        res = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
        If res <> vbYes Then Exit Sub

        PSET1 = OP1.Checked
        PSET2 = OP2.Checked
        PSET3 = OP3.Checked
        PSET4 = OP4.Checked
        Phyox = TXT1.Text
        Psuu = TXT2.Text
        PrinterX = CMB1.Text
        Lmar5 = TXT3.Text
        Tmar5 = TXT4.Text

        Call DataSet()

        res = MsgBox("登録しました！", MsgBoxStyle.Information, "印刷")

        Me.Close()
        Exit Sub
L0:
        res = MsgBox("登録時エラー！ " & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "印刷")
    End Sub
End Class
