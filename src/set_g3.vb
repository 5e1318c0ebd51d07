''' <summary>
''' Lets the user lay out two caption labels on a full-screen preview. The form is sized, positioned
''' and coloured from shared settings, and LB1 and LB2 are given their fonts, text, alignment and
''' vertical offsets. A right-click on a label records it in SnoLB and opens a context menu that
''' changes that label's font size or alignment. A left-drag shows an outline frame and moves the
''' label on release; LB1 moves only vertically and LB2 moves freely. Confirming with BT1 copies the
''' label tops and heights back into the shared settings and calls DataSet.
''' </summary>
Public Class set_g3

    ''' <summary>
    ''' Which label the context menu acts on: 1 after a right-click on LB1, 2 after one on LB2.
    ''' Before any right-click it is 0, so the menu handlers change nothing.
    ''' </summary>
    Dim SnoLB As Short
    ''' <summary>
    ''' Only X and Y are used: the grab point inside the label, in the label's own coordinates,
    ''' saved on left mouse-down.
    ''' </summary>
    Dim StartRect As Rectangle
    ''' <summary>
    ''' Number of test characters shown by CmdTST; starts at 0, so the first click shows 1.
    ''' </summary>
    Dim TestNM As Short

    Private Sub set_g3_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The background bitmap read from its file in GAM_SET is released with the form.
        Me.BackgroundImage?.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Escape closes without calling DataSet, so dragged positions are not stored. Font sizes and
    ''' alignments chosen from the menu were already written to Fsize1/Fsize2 and Fitch1/Fitch2 when
    ''' picked.
    ''' </summary>
    Private Sub set_g3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        Else
        End If
    End Sub

    Private Sub set_g3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' DataRead runs first, so any values it sets are in place when GAM_SET lays out the form.
        DataRead()
        GAM_SET()
    End Sub


    Private Sub GAM_SET()
        Dim GCLR As Color
        Dim i As Short, N As Short

        ' Default layout covers Gam_W by Gam_H from the top-left corner; UserSize and UserItch
        ' then override size and position.
        Me.Left = 0
        Me.Top = 0
        Me.Height = Gam_H
        Me.Width = Gam_W


        '画面サイズと位置を修正する
        If UserSize = True Then
            '台帳ファイルの内容
            Me.Width = UserSzXX
            Me.Height = UserSzYY
        End If

        If UserItch = True Then
            '台帳ファイルの内容
            Me.Left = UserXX
            Me.Top = UserYY
        Else
            ' The offset is rounded to whole pixels. For example, screen width 1920 and form width 1280
            ' gives Left 320.
            Me.Left = (Gam_W - Me.Width) / 2
            Me.Top = (Gam_H - Me.Height) / 2
        End If

        LB1.Text = StartMOJI1
        LB2.Text = StartMOJI2

        ' LBX is a measuring label: the sample text is given each font in turn, and its resulting
        ' height sizes the real labels.
        LBX.Text = "＊＊３＊＊"      'MAKE サイズを決める

        If GSCFontBold = True Then
            LBX.Font = New Font(GSCFontName, Fsize1, FontStyle.Bold)
        Else
            LBX.Font = New Font(GSCFontName, Fsize1, FontStyle.Regular)
        End If

        LB1.Font = New Font(GSCFontName, Fsize1, FontStyle.Regular)
        ' Adds 20% headroom; for example, a measured height of 40 gives LB1 a height of 48. Width
        ' leaves a 20-pixel margin on each side.
        LB1.Height = (LBX.Height * 1.2)
        LB1.Width = Me.Width - 40
        LB1.Left = 20

        If GSCFontBold = True Then
            LBX.Font = New Font(GSCFontName, Fsize2, FontStyle.Bold)
        Else
            LBX.Font = New Font(GSCFontName, Fsize2, FontStyle.Regular)
        End If

        LB2.Font = New Font(GSCFontName, Fsize2, FontStyle.Regular)
        LB2.Height = (LBX.Height * 1.2)
        LB2.Width = Me.Width - 40
        LB2.Left = 20
        Me.BackColor = System.Drawing.ColorTranslator.FromWin32(GSC2)

        LB1.Visible = True
        ' LB2 is made visible only when RcsvRetu is 2 or more; otherwise its visibility is left as
        ' it was.
        If RcsvRetu >= 2 Then LB2.Visible = True

        LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(GSC1)
        LB2.ForeColor = System.Drawing.ColorTranslator.FromWin32(GSC1)

        LB1.Top = FitcY1
        LB2.Top = FitcY2
        ' 0, 1 and 2 map to left, centre and right; any other value leaves the label's current
        ' alignment unchanged.
        Select Case Fitch1
            Case Is = 0
                LB1.TextAlign = ContentAlignment.MiddleLeft
            Case Is = 1
                LB1.TextAlign = ContentAlignment.MiddleCenter
            Case Is = 2
                LB1.TextAlign = ContentAlignment.MiddleRight
        End Select

        Select Case Fitch2
            Case Is = 0
                LB2.TextAlign = ContentAlignment.MiddleLeft
            Case Is = 1
                LB2.TextAlign = ContentAlignment.MiddleCenter
            Case Is = 2
                LB2.TextAlign = ContentAlignment.MiddleRight
        End Select

        ' Pins BT1 5 pixels in from the bottom-right corner; for example, form width 800 and
        ' button width 75 give Left 720.
        BT1.Left = Me.Width - BT1.Width - 5
        BT1.Top = Me.Height - BT1.Height - 5

        ' A background picture is loaded only when DsaGamFl is set and AtaUse(13) equals 1, from
        ' the path in AtaGamNm(13); the bitmap is disposed in FormClosed.
        If DsaGamFl = True Then    'ｵﾘｼﾞﾅﾙ背景
            If AtaUse(13) = 1 Then
                Me.BackgroundImageLayout = ImageLayout.Stretch      'No Zoom
                Me.BackgroundImage = Nothing

                Me.BackgroundImage = New Bitmap(AtaGamNm(13))       '指定パスの画像を読み込む

            End If
        Else
            Me.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub サイズTPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles サイズTPM.Click
        Dim BiF As Integer

        If SnoLB = 1 Then
            ' Cancelling or typing non-numeric text gives Val 0, which is rejected along with
            ' anything above 10000, leaving the size unchanged.
            BiF = Val(InputBox("フォントサイズの指定", "フォントサイズ", Fsize1))
            If BiF <= 0 Or BiF > 10000 Then
                Exit Sub
            Else
                Fsize1 = BiF
            End If

            LB1.Font = New Font(GSCFontName, Fsize1, LB1.Font.Style)
            LBX.Font = New Font(GSCFontName, Fsize1, LB1.Font.Style)

            ' Here the label takes LBX's height exactly, without the 1.2 factor used in GAM_SET.
            LB1.Height = LBX.Height    '文字ｻｲｽﾞ
        End If

        If SnoLB = 2 Then
            BiF = Val(InputBox("フォントサイズの指定", "フォントサイズ", Fsize2))
            If BiF <= 0 Or BiF > 10000 Then
                Exit Sub
            Else
                Fsize2 = BiF
            End If
            LB2.Font = New Font(GSCFontName, Fsize2, LB1.Font.Style)
            LBX.Font = New Font(GSCFontName, Fsize2, LB1.Font.Style)

            LB2.Height = LBX.Height     '文字ｻｲｽﾞ
        End If


    End Sub

    Private Sub LB1_MouseDown(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.MouseEventArgs) _
               Handles LB1.MouseDown
        ' A right-click makes LB1 the menu target and syncs the three check marks with Fitch1
        ' before showing the menu.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SnoLB = 1
            左TPM.Checked = False
            中央TPM.Checked = False
            右TPM.Checked = False

            If Fitch1 = 0 Then 左TPM.Checked = True
            If Fitch1 = 1 Then 中央TPM.Checked = True
            If Fitch1 = 2 Then 右TPM.Checked = True

            CtMenu.Visible = True

        End If
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'コントロール上のドラッグが開始された位置を記憶する
            StartRect = New Rectangle()
            StartRect.X = e.X
            StartRect.Y = e.Y
        End If
    End Sub
    Private Sub LB1_MouseMove(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles LB1.MouseMove

        ' Each move with the left button held repaints the form to erase the last frame, then
        ' draws a new outline where the label would land. The label itself does not move until
        ' mouse-up.
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        '以前の枠を消去する
        Me.Refresh()

        'ドラッグしているコントロール
        Dim c As Control = DirectCast(sender, Control)

        'ペンを作成
        Dim p As New System.Drawing.Pen( _
            System.Drawing.ColorTranslator.FromWin32(GSC1))

        Dim r As New Rectangle()
        ' Only the vertical offset is applied. For example, label Top 100, grabbed at Y 10, mouse
        ' now at Y 35 gives a frame top of 125; r.X stays 0.
        r.Y = c.Top + e.Y - StartRect.Y
        r.Width = c.Width
        r.Height = c.Height

        'Fromで、Formのデバイスコンテキストを取得
        Dim g As Graphics = Me.CreateGraphics()
        'DrawRectangleで長方形を描く
        g.DrawRectangle(p, r)

        'リソースを解放する
        p.Dispose()
        g.Dispose()
    End Sub

    Private Sub LB1_MouseUp(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles LB1.MouseUp

        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        Dim c As Control = DirectCast(sender, Control)
        ' Applies the same offset the preview frame used, so LB1 lands where the outline was
        ' drawn; its Left never changes.
        c.Top = c.Top + e.Y - StartRect.Y

        Me.Refresh()
    End Sub
    Private Sub BT1_Click(sender As System.Object, e As System.EventArgs) Handles BT1.Click
        On Error GoTo ERRSET

        Dim ANS As Short

        ANS = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + vbYesNo, "確認")
        If ANS <> vbYes Then Exit Sub

        ' The current label tops and heights are copied into the shared settings before DataSet
        ' runs, so it stores the layout as shown. Any error jumps to ERRSET and the form stays
        ' open.
        FitcY1 = LB1.Top
        FitcY2 = LB2.Top
        FHet1 = LB1.Height
        FHet2 = LB2.Height

        DataSet()
        ANS = MsgBox("登録しました！", MsgBoxStyle.Information, "表示位置とサイズ")
        Me.Close()
        Exit Sub

ERRSET:
        ANS = MsgBox("登録時エラー！ " & Chr(13) & Chr(10) & Err.Description, MsgBoxStyle.Exclamation, "表示位置とサイズ")
    End Sub

    Private Sub 位置TPM_Click(sender As System.Object, e As System.EventArgs) Handles 位置TPM.Click
    End Sub

    Private Sub 左TPM_Click(sender As System.Object, e As System.EventArgs) Handles 左TPM.Click
        左TPM.Checked = True
        中央TPM.Checked = False
        右TPM.Checked = False

        ' The chosen alignment goes to whichever label was last right-clicked, and is stored in
        ' that label's Fitch value as well as shown on the label.
        If SnoLB = 1 Then
            Fitch1 = 0
            LB1.TextAlign = ContentAlignment.MiddleLeft
        End If

        If SnoLB = 2 Then
            Fitch2 = 0
            LB2.TextAlign = ContentAlignment.MiddleLeft
        End If

    End Sub

    Private Sub LB2_MouseDown(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.MouseEventArgs) _
               Handles LB2.MouseDown
        ' Same as LB1: makes LB2 the menu target and syncs the check marks with Fitch2.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            SnoLB = 2
            左TPM.Checked = False
            中央TPM.Checked = False
            右TPM.Checked = False

            If Fitch2 = 0 Then 左TPM.Checked = True
            If Fitch2 = 1 Then 中央TPM.Checked = True
            If Fitch2 = 2 Then 右TPM.Checked = True

            CtMenu.Visible = True

        End If
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'コントロール上のドラッグが開始された位置を記憶する
            StartRect = New Rectangle()
            StartRect.X = e.X
            StartRect.Y = e.Y
        End If
    End Sub
    Private Sub LB2_MouseMove(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles LB2.MouseMove

        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        '以前の枠を消去する
        Me.Refresh()

        'ドラッグしているコントロール
        Dim c As Control = DirectCast(sender, Control)

        'ペンを作成
        Dim p As New System.Drawing.Pen( _
            System.Drawing.ColorTranslator.FromWin32(GSC1))

        Dim r As New Rectangle()
        ' Unlike LB1, LB2 follows the mouse on both axes.
        r.X = c.Left + e.X - StartRect.X
        r.Y = c.Top + e.Y - StartRect.Y
        r.Width = c.Width
        r.Height = c.Height

        'Fromで、Formのデバイスコンテキストを取得
        Dim g As Graphics = Me.CreateGraphics()
        'DrawRectangleで長方形を描く
        g.DrawRectangle(p, r)

        'リソースを解放する
        p.Dispose()
        g.Dispose()
    End Sub

    Private Sub LB2_MouseUp(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles LB2.MouseUp

        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        Dim c As Control = DirectCast(sender, Control)
        ' Both Left and Top take the drag offset, matching the frame drawn during the move.
        c.Left = c.Left + e.X - StartRect.X
        c.Top = c.Top + e.Y - StartRect.Y

        Me.Refresh()
    End Sub

    Private Sub LB1_Click(sender As Object, e As System.EventArgs) Handles LB1.Click

    End Sub

    Private Sub 中央TPM_Click(sender As System.Object, e As System.EventArgs) Handles 中央TPM.Click
        左TPM.Checked = False
        中央TPM.Checked = True
        右TPM.Checked = False

        If SnoLB = 1 Then
            Fitch1 = 1
            LB1.TextAlign = ContentAlignment.MiddleCenter
        End If
        If SnoLB = 2 Then
            Fitch2 = 1
            LB2.TextAlign = ContentAlignment.MiddleCenter
        End If
    End Sub

    Private Sub 右TPM_Click(sender As System.Object, e As System.EventArgs) Handles 右TPM.Click
        左TPM.Checked = False
        中央TPM.Checked = False
        右TPM.Checked = True

        If SnoLB = 1 Then
            Fitch1 = 2
            LB1.TextAlign = ContentAlignment.MiddleRight
        End If

        If SnoLB = 2 Then
            Fitch2 = 2
            LB2.TextAlign = ContentAlignment.MiddleRight
        End If

    End Sub

    Private Sub CmdTST_Click(sender As System.Object, e As System.EventArgs) Handles CmdTST.Click
        Dim TES_SX As String
        TES_SX = "１２３４５６７８９０１２３４５６７８９０"

        ' Cycles 1, 2, ... 20, then back to 1, passing the count to XString.Left with a
        ' 20-character test string to preview how text of growing length fits both labels.
        If TestNM < 20 Then
            TestNM = TestNM + 1
        Else
            TestNM = 1
        End If

        LB1.Text = XString.Left(TES_SX, TestNM)
        LB2.Text = XString.Left(TES_SX, TestNM)
    End Sub


End Class
