''' <summary>
''' Shows drawn results as pages of twenty images in a five-by-four grid, each picture framed by a
''' coloured label behind it, with a count line at the bottom. Load builds the controls, GAMEN_SET
''' sizes and places them once, and PPhyo refills all twenty cells whenever Pagenm changes. Keys,
''' clicks on the form and clicks on any child control move one page forward or back, and close the
''' form when moving past either end. When WinnerCK is set, a left click on a picture marks or
''' unmarks that draw through WinnerSet and PDone, so going back a page uses the middle button
''' instead of the left.
''' </summary>
Public Class hyo_mg

    ''' <summary>
    ''' Number of draws that can be shown, one less than the count from bbinuty.DataGetNM; it bounds
    ''' paging and which cells get an image.
    ''' </summary>
    Private MAXNM As Integer
    Private SDAT(100000) As Long
    Private NM1(2) As Integer
    Private NM2(2) As Integer
    ''' <summary>
    ''' One-based page number; page p covers draws 20*(p-1)+1 to 20*p.
    ''' </summary>
    Private Pagenm As Integer
    Private Xcol1
    Private Xcol2

    ''' <summary>
    ''' Grid cells indexed 0 to 19, row i\5 and column i Mod 5; SHP1(i) is the frame behind PIC1(i).
    ''' </summary>
    Private PIC1() As PictureBox
    Private SHP1() As Label


    Private Sub hyo_mg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the form's controls and any pictures still attached once it has closed.
        Me.Dispose()
    End Sub

    Private Sub hyo_mg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Back Then
            HowToHyo()
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Close()
            Exit Sub
        End If
        ' Space on the last page closes; with MAXNM = 45, page 3 gives 60 >= 45, so the form
        ' closes instead of showing an empty page 4.
        If e.KeyCode = Keys.Space And 20 * Pagenm >= MAXNM Then
            Me.Close()
            Exit Sub
        End If
        If e.KeyCode = Keys.Space And 20 * Pagenm < MAXNM Then
            Pagenm = Pagenm + 1
            PPhyo()
            Exit Sub
        End If
    End Sub

    Private Sub hyo_mg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Reduces flicker while all twenty images are swapped on a page change.
        Me.DoubleBuffered = True

        ReDim SHP1(19)
        ReDim PIC1(19)
        Me.SuspendLayout()
        For i = 0 To SHP1.Length - 1
            SHP1(i) = New Label
            SHP1(i).Name = "SHP" & i.ToString
        Next
        ' Labels are added before the picture boxes so that the pictures sit above them in the
        ' z-order.
        Me.Controls.AddRange(SHP1)
        For i = 0 To PIC1.Length - 1
            PIC1(i) = New PictureBox
            PIC1(i).Name = "PIC" & i.ToString
        Next
        Me.Controls.AddRange(PIC1)

        Me.ResumeLayout(False)

        For i = 0 To 19
            AddHandler PIC1(i).MouseDown, AddressOf Me.PIC1_MouseDown
        Next

        ' From here on, a runtime error in the rest of Load is skipped and execution continues
        ' with the next statement.
        On Error Resume Next
        MAXNM = bbinuty.DataGetNM() - 1
        Pagenm = 1
        ' Lets the form see Space, Escape and Backspace before the focused child control does.
        KeyPreview = True

        ' Layout must come before PPhyo, which reads the form size and right-aligns LB1.
        Call GAMEN_SET()

        PPhyo()

        ' This handler goes on every child control, including the picture boxes, so a click on an
        ' image reaches AllControl_MouseDown as well as PIC1_MouseDown.
        SetAll_Click(Me)

    End Sub

    Private Sub PIC1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Dim ii As Integer
        Dim xx As Integer
        Dim rr As Long
        Dim flg As Boolean

        ' ii is the clicked cell, 0 to 19, or a negative value when the sender is not one of PIC1.
        ii = bbinsys.CtrlArr.GetIndex(sender, PIC1)
        If WinnerCK = True Then
            If ii < 0 Or ii > 19 Then Exit Sub
            If e.Button = MouseButtons.Left Then
                ' Converts the cell to a draw number: page 2, cell 3 gives 20 + 3 + 1 = 24.
                xx = 1 * 20 * (Pagenm - 1) + ii + 1
                ' An empty slot past the last draw is not a winner.
                If xx > MAXNM Then Exit Sub
                If PDone(xx) = False Then
                    ' Marks the draw as a winner and blanks its cell, matching how PPhyo shows
                    ' draws already marked in PDone.
                    flg = WinnerSet(xx, True)
                    PDone(xx) = True
                    PIC1(ii).Image?.Dispose()
                    PIC1(ii).Image = Nothing
                ElseIf PDone(xx) = True Then
                    ' Unmarking asks for confirmation first; only a Yes answer clears the mark and
                    ' reloads the draw's image from its file.
                    rr = MsgBox("解除しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "当選者の解除確認")
                    If rr = vbYes Then
                        flg = WinnerSet(xx, False)
                        PIC1(ii).Image = New Bitmap(Gname(Predat(xx)))
                        PDone(xx) = False
                    Else
                    End If
                Else
                End If
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recursively hooks AllControl_MouseDown onto every descendant, but not onto the form itself,
    ''' which has its own handler; each call adds a further handler to every control.
    ''' </summary>
    Private Sub SetAll_Click(ByVal ctrl As Control)
        If ctrl.HasChildren Then
            For Each con As Control In ctrl.Controls
                SetAll_Click(con)
                AddHandler con.MouseDown, AddressOf AllControl_MouseDown
            Next con
        End If
    End Sub
    ''' <summary>
    ''' Paging for clicks on child controls: right moves forward or closes on the last page; in
    ''' winner mode the middle button goes back, because left is used for marking pictures.
    ''' </summary>
    Public Sub AllControl_MouseDown(ByVal sender As Object, _
      ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Right And 20 * Pagenm >= MAXNM Then
            Me.Close()
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right And 20 * Pagenm < MAXNM Then
            Pagenm = Pagenm + 1
            PPhyo()
            Exit Sub
        End If

        If WinnerCK = True Then
            If e.Button = Windows.Forms.MouseButtons.Middle And Pagenm = 1 Then
                Me.Close()
                Exit Sub
            End If
            If e.Button = Windows.Forms.MouseButtons.Middle And Pagenm > 1 Then
                Pagenm = Pagenm - 1
                PPhyo()
                Exit Sub
            End If
        Else
            If e.Button = Windows.Forms.MouseButtons.Left And Pagenm = 1 Then
                Me.Close()
                Exit Sub
            End If
            If e.Button = Windows.Forms.MouseButtons.Left And Pagenm > 1 Then
                Pagenm = Pagenm - 1
                PPhyo()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub GAMEN_SET()
        Dim FontSZ As Int16
        Dim ii As Long
        Dim i As Integer
        Dim j As Integer

        Me.LB1.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.LB2.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.Top = 0 : Me.Left = 0
        Me.Height = Gam_H
        Me.Width = Gam_W
        ' The window size comes from Gam_W and Gam_H unless a user size is set; without a user
        ' position it is centred within that area.
        If UserSize = True Then
            Me.Width = UserSzXX
            Me.Height = UserSzYY
        End If
        If UserItch = True Then
            Me.Left = UserXX
            Me.Top = UserYY
        Else
            Me.Left = (Gam_W - Me.Width) / 2
            Me.Top = (Gam_H - Me.Height) / 2
        End If


        Me.BackColor = ColorTranslator.FromWin32(GSC2)

        ii = Int(Me.Height / 100)


        For i = 0 To 19
            ' Each picture is 8 pixels smaller than its fifth-of-form cell and offset 4 pixels, so
            ' the label behind it shows as a 4-pixel frame; a width of 1000 gives 192-pixel
            ' pictures at 4, 204, 404 and so on.
            PIC1(i).Width = Me.Width / 5 - 8
            PIC1(i).Height = Me.Height / 5 - 8
            Select Case ImgHyoFlg    '1:zoom  2:strech  0:center
                Case 1
                    PIC1(i).SizeMode = PictureBoxSizeMode.Zoom
                Case 2
                    PIC1(i).SizeMode = PictureBoxSizeMode.StretchImage
                Case Else
                    PIC1(i).SizeMode = PictureBoxSizeMode.CenterImage
            End Select
        Next
        For i = 0 To 4
            With PIC1(i + 0)
                Dim xxx As Integer
                xxx = i * Me.Width / 5
                .Left = xxx + 1 * 4
                PIC1(i + 5).Left = xxx + 1 * 4
                PIC1(i + 10).Left = xxx + 1 * 4
                PIC1(i + 15).Left = xxx + 1 * 4
            End With
        Next
        ' Only four rows are placed, leaving the bottom fifth of the form for LB1 and LB2.
        For i = 0 To 3
            Dim yyy As Integer
            With PIC1(5 * i)
                yyy = i * Me.Height / 5
                PIC1(5 * i).Top = yyy + 1 * 4
                PIC1(5 * i + 1).Top = yyy + 1 * 4
                PIC1(5 * i + 2).Top = yyy + 1 * 4
                PIC1(5 * i + 3).Top = yyy + 1 * 4
                PIC1(5 * i + 4).Top = yyy + 1 * 4
            End With
        Next

        ' ========== SHP
        For i = 0 To 19
            SHP1(i).Width = Me.Width / 5
            SHP1(i).Height = Me.Height / 5
            SHP1(i).AutoSize = False
            SHP1(i).Left = PIC1(i).Left - 4
            SHP1(i).Top = PIC1(i).Top - 4
            ' Keeps each frame label behind its picture.
            SHP1(i).SendToBack()
        Next


        ' Font sizes scale with form height: 800 pixels gives 32 for LB1 and 16 for LB2.
        FontSZ = Me.Height / 25
        Me.LB1.Font = New System.Drawing.Font(GSCFontName, FontSZ, FontStyle.Regular)
        Me.LB1.Top = Me.Height - LB1.Height
        Me.LB1.Left = Me.Width - LB1.Width

        FontSZ = Me.Height / 50
        Me.LB2.Font = New System.Drawing.Font(GSCFontName, FontSZ, FontStyle.Regular)
        Me.LB2.Top = Me.Height - LB2.Height
        Me.LB2.Left = 0

        LB2.Visible = True
        ' LB2 carries the help hint that PPhyo writes and is shown only when GSCMsg is set.
        If GSCMsg = False Then
            LB2.Visible = False
        Else
            LB2.Visible = True
        End If

        If GSCMsg = False Then
            Me.LB2.Visible = False
        End If

    End Sub
    Private Sub HowToHyo()
        Dim msg As String
        Dim msg2(5) As String
        Dim dmy As Long

        msg2(0) = "マウス左／（前画面 or 終了）"
        msg2(1) = "マウス右／ＳＰＡＣＥ（次画面 or 終了）"
        msg2(2) = "ＥＳＣ（終了）"

        ' Joins the help lines with line breaks into a single information box.
        msg = msg2(0) & vbCrLf & msg2(1) & vbCrLf & msg2(2)
        dmy = MsgBox(msg, MsgBoxStyle.Information, "キー説明")
    End Sub

    Private Sub PPhyo()
        Dim i As Integer
        Dim ii As Int16
        Dim x1 As Int16
        Dim y1 As Int16

        Dim msg1 As String
        Dim msg2 As String
        Dim XX1 As Integer
        Dim XX2 As Integer

        msg1 = Str(MAXNM) & "回中"

        ' XX2 caps the last draw number shown: with MAXNM = 45 on page 3, XX1 = 60, so the label
        ' reads 41 to 45.
        XX1 = 20 * Pagenm
        If MAXNM <= XX1 Then
            XX2 = MAXNM
        Else
            XX2 = XX1
        End If
        msg2 = Str(1 + 20 * (Pagenm - 1)) & "-" & Str(XX2) & "回を表示中 "
        LB1.Text = msg1 & msg2
        ' Re-anchors LB1 to the right edge after its text changes.
        LB1.Left = Me.Width - LB1.Width

        x1 = Int((Me.Width / 5))
        y1 = Int((Me.Height / 5))

        For i = 1 To 20
            ii = x1 * ((i - 1) Mod 5)
            Dim iii As Int16
            iii = y1 * ((i - 1) \ 5)
            Dim ix As Integer
            ' ix is the draw number for cell i on the current page.
            ix = i + 20 * (Pagenm - 1)
            ' A draw past MAXNM, or one whose Predat is -1, gets no image and no coloured frame.
            ' The picture of the page shown before is released with its file, once replaced.
            Dim PreImg As Image = PIC1(i - 1).Image
            If ix <= MAXNM And Predat(ix) <> -1 Then
                PIC1(i - 1).Image = New Bitmap(Gname(Predat(ix)))
                ' The frame colour is looked up through Jundat for the draw, not through the image
                ' index.
                SHP1(i - 1).BackColor = ColorTranslator.FromWin32(K_COL(Jundat(ix)))
                SHP1(i - 1).Visible = True
            Else
                PIC1(i - 1).Image = Nothing
                SHP1(i - 1).Visible = False
            End If
            ' Draws already marked as winners stay blank on every redraw.
            If PDone(ix) = True Then
                PIC1(i - 1).Image = Nothing
            End If
            PreImg?.Dispose()
        Next
        If GSCMsg = True Then
            LB2.Text = " [BackSpace]:機能説明"
        End If
    End Sub

    ''' <summary>
    ''' Handles clicks on the form background, between the cells; on the last page a right click, or
    ''' on the first page a left click outside winner mode, disposes the form directly.
    ''' </summary>
    Private Sub hyo_mg_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Right And 20 * Pagenm >= MAXNM Then
            Me.Dispose()
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right And 20 * Pagenm < MAXNM Then
            Pagenm = Pagenm + 1
            PPhyo()
            Exit Sub
        End If

        If WinnerCK = True Then
            If e.Button = Windows.Forms.MouseButtons.Middle And Pagenm = 1 Then
                Me.Close()
                Exit Sub
            End If
            ' In winner mode any click that does not close the form redraws the page, and only the
            ' middle button also steps back one page first.
            If e.Button = Windows.Forms.MouseButtons.Middle And Pagenm > 1 Then Pagenm = Pagenm - 1
            PPhyo()
        Else

            If e.Button = Windows.Forms.MouseButtons.Left And Pagenm = 1 Then
                Me.Dispose()
                Exit Sub
            End If
            If e.Button = Windows.Forms.MouseButtons.Left And Pagenm > 1 Then
                Pagenm = Pagenm - 1
                PPhyo()
                Exit Sub
            End If
        End If

    End Sub


End Class
