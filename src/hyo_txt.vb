''' <summary>
''' Results screen for external data (TyuSyu 3): each draw shows its row of the loaded CSV
''' (Oname1, and Oname2 below it when RcsvRetu >= 2), 20 per page in a 5x4 grid, page n showing
''' draws 20*(n-1)+1 to 20*n, as hyo_mg does for images.
''' </summary>
Public Class hyo_txt

    Private MAXNM As Integer
    Private Pagenm As Integer

    Private LBN1() As Label
    Private SHP1() As Label


    Private Sub hyo_txt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub hyo_txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Back Then
            HowToHyo()
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Close()
            Exit Sub
        End If
        ' Space closes on the last page and otherwise goes forward.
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

    Private Sub hyo_txt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Me.DoubleBuffered = True

        ReDim SHP1(19)
        ReDim LBN1(19)
        Me.SuspendLayout()
        For i = 0 To SHP1.Length - 1
            SHP1(i) = New Label
            SHP1(i).Name = "SHP" & i.ToString
        Next
        Me.Controls.AddRange(SHP1)
        For i = 0 To LBN1.Length - 1
            LBN1(i) = New Label
            LBN1(i).Name = "LBN" & i.ToString
        Next
        Me.Controls.AddRange(LBN1)

        Me.ResumeLayout(False)

        For i = 0 To 19
            AddHandler LBN1(i).MouseDown, AddressOf Me.LBN1_MouseDown
        Next

        On Error Resume Next
        ' DataGetNM also reloads Predat, PlayTime and PDone from KAZKAZ.REC.
        MAXNM = bbinuty.DataGetNM() - 1
        Pagenm = 1
        KeyPreview = True

        Call GAMEN_SET()

        PPhyo()

        SetAll_Click(Me)

    End Sub

    Private Sub LBN1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Dim ii As Integer
        Dim xx As Integer
        Dim rr As Long
        Dim flg As Boolean

        ii = bbinsys.CtrlArr.GetIndex(sender, LBN1)
        If WinnerCK = True Then
            If ii < 0 Or ii > 19 Then Exit Sub
            If e.Button = MouseButtons.Left Then
                xx = 1 * 20 * (Pagenm - 1) + ii + 1
                ' A cell past the last draw is empty and takes no click.
                If xx > MAXNM Then Exit Sub
                If PDone(xx) = False Then
                    flg = WinnerSet(xx, True)
                    PDone(xx) = True
                    ' A blanked cell marks the draw as a winner; the tier frame stays.
                    LBN1(ii).Text = ""
                ElseIf PDone(xx) = True Then
                    rr = MsgBox("解除しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "当選者の解除確認")
                    If rr = vbYes Then
                        flg = WinnerSet(xx, False)
                        LBN1(ii).Text = TxtGet(Predat(xx))
                        PDone(xx) = False
                    Else
                    End If
                Else
                End If
            Else
            End If
        End If
    End Sub

    Private Sub SetAll_Click(ByVal ctrl As Control)
        If ctrl.HasChildren Then
            For Each con As Control In ctrl.Controls
                SetAll_Click(con)
                AddHandler con.MouseDown, AddressOf AllControl_MouseDown
            Next con
        End If
    End Sub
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

        ' While the left button marks winners, the middle button pages back instead.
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
        Dim i As Integer
        Dim FST As FontStyle

        Me.LB1.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.LB2.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.Top = 0 : Me.Left = 0
        Me.Height = Gam_H
        Me.Width = Gam_W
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

        ' The names scale with the form height, as LB1 and LB2 do: a 1000-pixel-high form gives
        ' 25 points, two lines within the 192-pixel cell.
        If GSCFontBold Then FST = FontStyle.Bold Else FST = FontStyle.Regular
        FontSZ = Me.Height / 40
        For i = 0 To 19
            ' Each cell is a fifth of the form; the text label is 8 pixels smaller and placed 4
            ' pixels in, so the frame label behind it shows as a 4-pixel border.
            LBN1(i).AutoSize = False
            LBN1(i).Width = Me.Width / 5 - 8
            LBN1(i).Height = Me.Height / 5 - 8
            LBN1(i).TextAlign = ContentAlignment.MiddleCenter
            LBN1(i).ForeColor = ColorTranslator.FromWin32(GSC1)
            LBN1(i).Font = New Font(GSCFontName, FontSZ, FST)
        Next
        For i = 0 To 4
            With LBN1(i + 0)
                Dim xxx As Integer
                xxx = i * Me.Width / 5
                .Left = xxx + 1 * 4
                LBN1(i + 5).Left = xxx + 1 * 4
                LBN1(i + 10).Left = xxx + 1 * 4
                LBN1(i + 15).Left = xxx + 1 * 4
            End With
        Next
        ' Four rows leave the bottom fifth of the form for LB1 and LB2.
        For i = 0 To 3
            Dim yyy As Integer
            With LBN1(5 * i)
                yyy = i * Me.Height / 5
                LBN1(5 * i).Top = yyy + 1 * 4
                LBN1(5 * i + 1).Top = yyy + 1 * 4
                LBN1(5 * i + 2).Top = yyy + 1 * 4
                LBN1(5 * i + 3).Top = yyy + 1 * 4
                LBN1(5 * i + 4).Top = yyy + 1 * 4
            End With
        Next

        ' ========== SHP
        For i = 0 To 19
            SHP1(i).Width = Me.Width / 5
            SHP1(i).Height = Me.Height / 5
            SHP1(i).AutoSize = False
            SHP1(i).Left = LBN1(i).Left - 4
            SHP1(i).Top = LBN1(i).Top - 4
            SHP1(i).SendToBack()
        Next


        FontSZ = Me.Height / 25
        Me.LB1.Font = New System.Drawing.Font(GSCFontName, FontSZ, FontStyle.Regular)
        Me.LB1.Top = Me.Height - LB1.Height
        Me.LB1.Left = Me.Width - LB1.Width

        FontSZ = Me.Height / 50
        Me.LB2.Font = New System.Drawing.Font(GSCFontName, FontSZ, FontStyle.Regular)
        Me.LB2.Top = Me.Height - LB2.Height
        Me.LB2.Left = 0

        LB2.Visible = True
        If GSCMsg = False Then
            LB2.Visible = False
        Else
            LB2.Visible = True
        End If

    End Sub
    Private Sub HowToHyo()
        Dim msg As String
        Dim msg2(5) As String
        Dim dmy As Long

        msg2(0) = "マウス左／（前画面 or 終了）"
        msg2(1) = "マウス右／ＳＰＡＣＥ（次画面 or 終了）"
        msg2(2) = "ＥＳＣ（終了）"

        msg = msg2(0) & vbCrLf & msg2(1) & vbCrLf & msg2(2)
        dmy = MsgBox(msg, MsgBoxStyle.Information, "キー説明")
    End Sub

    ''' <summary>
    ''' The text for data row RNO: Oname1, and Oname2 on a second line when two or more columns are
    ''' read. A row outside 1..LCOUNT (the file changed since the draw) gives an empty cell.
    ''' </summary>
    Private Function TxtGet(ByVal RNO As Long) As String
        TxtGet = ""
        If RNO < 1 Or RNO > LCOUNT Then Exit Function
        TxtGet = Oname1(RNO)
        If RcsvRetu >= 2 Then
            TxtGet = Oname1(RNO) & vbCrLf & Oname2(RNO)
        End If
    End Function

    Private Sub PPhyo()
        Dim i As Integer
        Dim msg1 As String
        Dim msg2 As String
        Dim XX1 As Integer
        Dim XX2 As Integer

        ' With MAXNM = 25 on page 2, LB1 reads " 25回中 21- 25回を表示中 ".
        msg1 = Str(MAXNM) & "回中"

        XX1 = 20 * Pagenm
        If MAXNM <= XX1 Then
            XX2 = MAXNM
        Else
            XX2 = XX1
        End If
        msg2 = Str(1 + 20 * (Pagenm - 1)) & "-" & Str(XX2) & "回を表示中 "
        LB1.Text = msg1 & msg2
        LB1.Left = Me.Width - LB1.Width

        For i = 1 To 20
            Dim ix As Integer
            ix = i + 20 * (Pagenm - 1)
            If ix <= MAXNM And Predat(ix) <> -1 Then
                LBN1(i - 1).Text = TxtGet(Predat(ix))
                ' The frame colour comes from K_COL, indexed by the Jundat tier of the draw.
                SHP1(i - 1).BackColor = ColorTranslator.FromWin32(K_COL(Jundat(ix)))
                SHP1(i - 1).Visible = True
                If PDone(ix) = True Then
                    LBN1(i - 1).Text = ""
                End If
            Else
                LBN1(i - 1).Text = ""
                SHP1(i - 1).Visible = False
            End If
        Next
        If GSCMsg = True Then
            LB2.Text = " [BackSpace]:機能説明"
        End If
    End Sub

    ''' <summary>
    ''' Clicks on the bare form background; child controls use AllControl_MouseDown.
    ''' </summary>
    Private Sub hyo_txt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        AllControl_MouseDown(sender, e)
    End Sub


End Class
