' Runs a timed random picture draw on a full-screen form and records each result in KAZKAZ.REC. A
' start click or key calls DoStart, which chooses how the draw stops and then runs Mainroll.
' Mainroll blocks in Sleep-and-DoEvents loops while Timer1_Tick flips random pictures and Timer2
' to Timer4 flash the background. Mainroll then asks Timer1_Tick for the final pick through
' SyoriNo, writes it, plays sounds and waits, and DouSaGam_SET lays out the next round. Fields
' such as DouSa, USETIME, FcEnd and StpChkBrk carry stop and continue requests from the input
' handlers into those loops, and Sleep is Thread.Sleep through this import.
Imports System.Threading.Thread

Public Class main4

    ''' <summary>
    ''' Filled from BKX in main4_Load; Timer2_Tick cycles its indexes 0 to 4 as the spinning
    ''' background colour.
    ''' </summary>
    Dim BKGCOL(4) As Long
    Dim STRCOL(4) As Long
    ''' <summary>
    ''' Index into BKGCOL that Timer2_Tick steps 0, 1, 2, 3, 4 and back to 0.
    ''' </summary>
    Dim cik As Integer
    ''' <summary>
    ''' Seconds added to the measured time in Mainroll's waits. It is 0 at each start, and 1201
    ''' makes the elapsed value pass any stop time below that at the next check, which is how manual
    ''' stop, Escape and continuous stop end a phase.
    ''' </summary>
    Dim USETIME As Integer
    Dim NM1(2) As Integer
    Dim NM2(2) As Integer
    ''' <summary>
    ''' True from DoStart's timer start until the very end of Mainroll; the input handlers treat a
    ''' click or key as start when False and as stop when True.
    ''' </summary>
    Dim DouSa As Boolean
    Dim GOSOUND As String
    Dim STSOUND As String
    Dim MAXNM As Integer
    Dim SEIFLG As Boolean
    Dim SeedDat As Long
    Dim FONTFL As Integer
    Dim fntsze As Integer
    ''' <summary>
    ''' Toggled by the Z key; when set, the next draw replaces round MAXNM - 1 instead of filling
    ''' round MAXNM.
    ''' </summary>
    Dim Retry55 As Boolean
    ''' <summary>
    ''' First record number the current draw writes: MAXNM normally, MAXNM - 1 on a retry.
    ''' </summary>
    Dim RetryNM As Long
    ''' <summary>
    ''' Set when DoStart decides the program should end; every caller of DoStart closes the form
    ''' when it sees it.
    ''' </summary>
    Dim EndFlgX As Boolean
    ''' <summary>
    ''' False until the first draw finishes, so Z does nothing before there is a result to replace.
    ''' </summary>
    Dim BozSetFlg As Boolean
    Dim BozNm2 As Long
    Dim NowAtMSG As String
    Dim NowAtri As Integer
    ''' <summary>
    ''' 開始, 停止 and 開始2 hold timeGetTime millisecond stamps, and 経過 is the elapsed time in whole
    ''' seconds that Mainroll compares with StpTime and ReachTime.
    ''' </summary>
    Dim 開始 As Long
    Dim 経過 As Long
    Dim 停止 As Long
    Dim 開始2 As Long
    Dim ReachTime As Long

    Dim NMX3 As Integer
    Dim Snum3(2) As Long
    Dim TMint1 As Long
    ''' <summary>
    ''' Stop mode chosen in DoStart: 0 plain stop, 1 slow stop, 2 stop among three candidates.
    ''' </summary>
    Dim StpSyu As Integer
    ''' <summary>
    ''' Handshake with Timer1_Tick: Mainroll sets 2 to request the final pick and waits until the
    ''' tick sets 3.
    ''' </summary>
    Dim SyoriNo As Integer
    Dim SlowSTP As Boolean
    ''' <summary>
    ''' StpChs3 switches RANDOM_CR into the three-candidate mode; ChsCnt counts the candidates
    ''' stored in RNUM3 so far, 0 to 3.
    ''' </summary>
    Dim StpChs3 As Boolean
    Dim ChsCnt As Integer
    Dim GFsize As Integer
    ''' <summary>
    ''' Number of boxes this draw fills: 1 for the single layout, up to DouSaSyu for a grid, set by
    ''' KaiSuuHyo or KaiSuuHyo_M.
    ''' </summary>
    Dim UseCRSUU As Integer

    Dim PreDouSaSyu As Short
    ''' <summary>
    ''' Current layout, 1, 4 or 16, taken from GamJunB in DouSaGam_SET.
    ''' </summary>
    Dim DouSaSyu As Short
    Dim BeginFlg As Boolean
    ''' <summary>
    ''' Each flag is True when its layout was not the last one set up, so the GAMEN_SET routines
    ''' clear that layout's old pictures in continuous mode on first use.
    ''' </summary>
    Dim BeginFlg_1 As Boolean
    Dim BeginFlg_4 As Boolean
    Dim BeginFlg_16 As Boolean
    Dim BeginFlg_25 As Boolean
    ''' <summary>
    ''' True while Mainroll waits for the user after a result; the next key or click clears it and
    ''' so releases the wait.
    ''' </summary>
    Dim StpChkBrk As Boolean
    ''' <summary>
    ''' Numbers picked for each grid box by RANDOM_CR25RST and written by DataPutNM25.
    ''' </summary>
    Dim Seed16(15) As Long
    Dim CRR_FLG(12) As Boolean
    Dim NiniSuu As Long
    Dim GmMODE As Integer
    Dim RNM(2) As Integer
    Dim SDAT(1000) As Long
    ''' <summary>
    ''' The three candidates collected by RANDOM_CR for the three-candidate stop.
    ''' </summary>
    Dim RNUM3(2) As Short
    Dim TMCNT3 As Long
    Dim TMCNT4 As Long
    Public DispCnt As Long
    ''' <summary>
    ''' Index of the BKIGX image now set as the background, or -1 for none, so the image is
    ''' reassigned only when it changes; 12 marks the opening image set by GAMEN_SET.
    ''' </summary>
    Dim GSetFL As Short
    Dim NowNO As Integer
    Dim FrmProEnd As Boolean
    ''' <summary>
    ''' Names of the grid pictures joined with "/", kept from the final pick so that Mainroll can
    ''' show them after the draw.
    ''' </summary>
    Dim AtaFLname25 As String
    Dim ima_w As Integer
    Dim ima_h As Integer

    ''' <summary>
    ''' Runs on every close, including those Mainroll starts from its loops. ShowCursor(-1) is
    ''' called only when MsHyo is 0, the same case in which main4_Load also called ShowCursor(0).
    ''' </summary>
    Private Sub main4_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SndSTP()
        If (MsHyo = 0) Then
            Dim sts As Short = ShowCursor(-1)
        End If
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        DispTM.Enabled = False
        ' A draw still waiting in its loop ends through FcEnd, as after Escape.
        FcEnd = True
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Refreshes the round label, the round name and the background after Z toggles Retry55. With
    ''' retry on they show round MAXNM - 1, the one about to be replaced; otherwise they show the
    ''' next round, MAXNM. The count and name change only when GSCtry is set, while the label is
    ''' right-aligned with a 2-pixel margin in either case.
    ''' </summary>
    Private Sub RetryHyo()
        If GSCtry Then
            If Retry55 Then
                LBR55.Visible = True
                LBY.Text = Format(MAXNM - 1, "#") & "回目"
                NowAtMSG = K_NAM(Jundat(MAXNM - 1))
                ST_HYO.Text = StartST + NowAtMSG
                If BkGamUse Then
                    Dim rt As Long = BackGamSet_Rzt(MAXNM - 1)
                End If
            Else
                LBR55.Visible = False
                LBY.Text = Format(MAXNM, "#") & "回目"
                NowAtMSG = K_NAM(Jundat(MAXNM))
                ST_HYO.Text = StartST + NowAtMSG
                If BkGamUse Then
                    Dim rt As Long = BackGamSet_Rzt(MAXNM)
                End If
            End If
        End If
        LBY.Left = Me.Width - LBY.Width - 2
    End Sub
    ''' <summary>
    ''' Escape is checked first, so it works in display mode and during the wait after a result.
    ''' When idle it closes the form; while a draw runs it sets USETIME and FcEnd instead, so that
    ''' Mainroll's loops stop and close the form themselves.
    ''' </summary>
    Private Sub main4_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If (e.KeyCode = System.Windows.Forms.Keys.Escape) Then
            '終了ボタン
            If Not DouSa Then
                StpChkBrk = False
                Close()
            Else
                USETIME = 1201
                FcEnd = True
            End If
            Exit Sub
        End If
        ' In display mode DispTM drives the draws, so every key except Escape is ignored.
        If (DisPlayMode) Then
            Exit Sub
        End If
        ' While Mainroll waits after a result, any key except Escape only clears StpChkBrk, which
        ' ends that wait; the key does nothing else.
        If StpChkBrk Then
            StpChkBrk = False
            Exit Sub
        End If
        If (e.KeyCode = System.Windows.Forms.Keys.Back) Then
            HowToHyo()
            Exit Sub
        End If

        If (e.KeyCode = System.Windows.Forms.Keys.Enter) And (Not DouSa) Then '6 '画面クリックも兼ねる ボタン１
            ' DoStart returns only after the whole draw, because Mainroll runs inside it; EndFlgX
            ' set during it means the user chose to end or the draw was refused.
            DoStart()
            If EndFlgX Then
                Close()
            End If
            Exit Sub
        End If

        If (e.KeyCode = System.Windows.Forms.Keys.Tab) And (DouSa) Then '9 '画面クリックも兼ねる　ボタン２
            ' Manual stop: USETIME = 1201 ends the current timed phase of Mainroll at its next
            ' check.
            USETIME = 1201
            If CntiStp Then
                CntiChange()
            End If
            Exit Sub
        End If
        If (e.KeyCode = System.Windows.Forms.Keys.Space) And (Not DouSa) Then 'スペースキー
            hyo_mg.ShowDialog()
            Exit Sub
        End If

        ' Z toggles retry only when idle, only after at least one draw (BozSetFlg), and never in
        ' continuous stop mode.
        If (Not DouSa) And (e.KeyCode = System.Windows.Forms.Keys.Z) And (BozSetFlg) And (Not CntiStp) Then

            If Not Retry55 Then
                Retry55 = True
            Else
                Retry55 = False
            End If
            RetryHyo()

        End If

    End Sub
    ''' <summary>
    ''' Attaches AllControl_MouseDown to every nested child control, so clicks on the pictures and
    ''' labels act like clicks on the form. Each call adds another handler, so it runs once, from
    ''' main4_Load.
    ''' </summary>
    Private Sub SetAll_Click(ByVal ctrl As System.Windows.Forms.Control)
        If (ctrl.HasChildren) Then
            For Each c As System.Windows.Forms.Control In ctrl.Controls
                SetAll_Click(c)
                AddHandler c.MouseDown, AddressOf AllControl_MouseDown

            Next
        End If
    End Sub
    ''' <summary>
    ''' Same routing as main4_MouseDown, for clicks on child controls. MsLR picks the button that
    ''' stops a running draw: left when True, right when False. The other button does nothing while
    ''' a draw runs.
    ''' </summary>
    Public Sub AllControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (DisPlayMode) Then
            Exit Sub
        End If
        If StpChkBrk Then
            StpChkBrk = False
            Exit Sub
        End If
        If (Not DouSa) And (e.Button = Windows.Forms.MouseButtons.Right) Then '-1 '画面クリックも兼ねる ボタン１
            hyo_mg.ShowDialog()
            Exit Sub
        End If

        If (Not DouSa) And (e.Button = Windows.Forms.MouseButtons.Left) Then '6 '画面クリックも兼ねる ボタン１
            DoStart()
            If EndFlgX Then
                Close()
            End If
            Exit Sub
        End If

        If (MsLR) And (DouSa) And (e.Button = Windows.Forms.MouseButtons.Left) Then '9 '画面クリックも兼ねる　ボタン２
            USETIME = 1201
            If CntiStp Then
                CntiChange()
            End If
            Exit Sub
        End If

        If (Not MsLR) And (DouSa) And (e.Button = Windows.Forms.MouseButtons.Right) Then '9 '画面クリックも兼ねる　ボタン２
            USETIME = 1201
            If CntiStp Then
                CntiChange()
            End If
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Builds the key help from five lines; the stop line names the mouse button that MsLR selects.
    ''' </summary>
    Private Sub HowToHyo()
        Dim Msg As String
        Dim NKEYIN() As String = New String(5) {}
        NKEYIN(0) = "停止中のマウス左／ＥＮＴＥＲ（スタート）"
        NKEYIN(1) = "停止中のマウス右／ＳＰＡＣＥ（これまで出た数）"
        If MsLR Then
            NKEYIN(2) = "動作中のマウス左／ＴＡＢ（手動停止）"
        End If
        If Not MsLR Then
            NKEYIN(2) = "動作中のマウス右／ＴＡＢ（手動停止）"
        End If
        NKEYIN(3) = "ＥＳＣ（終了）"
        NKEYIN(4) = "'z' 再トライと再トライ解除"

        Msg = NKEYIN(0) & vbCrLf & NKEYIN(1) & vbCrLf & NKEYIN(2) & vbCrLf & NKEYIN(3) & vbCrLf & NKEYIN(4)

        Dim hh As Short = MsgBox(Msg, MsgBoxStyle.Information, "キー説明")

    End Sub
    ''' <summary>
    ''' Writes the UseCRSUU results of a grid draw from Seed16 into KAZKAZ.REC, which holds 20-byte
    ''' random-access records. It mirrors them into Predat, so that later picks that check Predat
    ''' exclude them.
    ''' </summary>
    Private Sub DataPutNM25()
        On Error GoTo E_1

        Dim FileNum41 As Integer = FreeFile()
        Dim sfile As String, KZXX As Short
        With My.Application
            On Error GoTo E_1
            sfile = .Info.DirectoryPath & "\KAZKAZ.REC"
        End With
        Dim CKnum As Integer
        FileClose(FileNum41)
        FileOpen(FileNum41, sfile, OpenMode.Random, OpenAccess.Default, OpenShare.Default, 20)

        ' This writes one record per box at RetryNM, RetryNM + 1, and so on. MAXNM then moves to
        ' the last slot written, and Mainroll adds the final 1. For example, MAXNM = 5 and
        ' UseCRSUU = 4 fill records 5 to 8 and leave MAXNM at 9. A retry (RetryNM = MAXNM - 1)
        ' fills 4 to 7 and, with no final 1, also leaves MAXNM at 8, past the last slot written.
        For CKnum = 0 To UseCRSUU - 1
            Dim rd As data2
            rd.b1 = Seed16(CKnum)
            Predat(RetryNM + CKnum) = Seed16(CKnum)
            rd.d1 = Now()
            FilePut(FileNum41, rd, RetryNM + CKnum)
        Next
        MAXNM = MAXNM + (UseCRSUU - 1)
        FileClose(FileNum41)
        Exit Sub
' The message names this routine; an error inside the loop skips the MAXNM update, so MAXNM stays
' as it was.
E_1:
        KZXX = MsgBox("データが不正です！(DATAPUT-複数)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, Nothing)

        FileClose(FileNum41)
    End Sub
    Private Sub PicInit()
        PIC1.Image = Nothing
    End Sub
    Private PICX() As PictureBox = New PictureBox(15) {}
    ''' <summary>
    ''' Clears boxes only for the 4 and 16 layouts, so it relies on DouSaSyu already holding the
    ''' layout of this draw.
    ''' </summary>
    Private Sub PicInit_25()
        Dim cnt1 As Short
        If (DouSaSyu = 4) Then
            For cnt1 = 0 To 3
                PICX(cnt1).Image = Nothing
            Next

        End If
        If (DouSaSyu = 16) Then
            For cnt1 = 0 To 15
                PICX(cnt1).Image = Nothing
            Next
        End If


    End Sub
    ''' <summary>
    ''' One animation tick for the single layout: draws a number, redraws while it is excluded,
    ''' shows its picture in PIC1 and, in the three-candidate stop, stores candidates. Int(USENM *
    ''' Rnd() + 1) maps Rnd's 0 &lt;= x &lt; 1 to 1..USENM; with USENM = 50, Rnd = 0 gives 1 and Rnd
    ''' = 0.999 gives 50.
    ''' </summary>
    Private Sub RANDOM_CR()
        Dim USER_NUM As Long
        Dim FPNNX1 As Integer
        Dim FPNNX2 As Integer
        ima_w = Int(GamSize * Me.Width / 100)
        ima_h = Int(GamSize * Me.Height / 100)
        ' Once three candidates are stored, the display only flickers among RNUM3(0..2) and no new
        ' number is drawn.
        If (StpChs3) And (ChsCnt >= 3) Then
            Dim pp As Short = CShort(Int(3 * Rnd()))
            If MemoryGam Then
                PIC1.Image = IGX(RNUM3(pp))
            Else
                PIC1.Image?.Dispose()
                ' The bitmap loaded from file is copied and the Using disposes the loaded one, so
                ' PIC1 holds only the copy; the previous file image is disposed first, while
                ' MemoryGam images from IGX are never disposed here.
                Using g0 As New Bitmap(Gname(RNUM3(pp)))
                    PIC1.Image = New Bitmap(g0)
                End Using
            End If

            If FlNameHyo = 2 Then
                ST_HYO.Text = Gnamehyo(RNUM3(pp))
            End If


        Else
            Dim kkk3 As Long = 0
            USER_NUM = CLng(Int(USENM * Rnd() + 1))

            ' With HyoHow, a number found in Predat(1..MAXNM-1) or in BozDat is redrawn; without
            ' it, BozDat and ExtNum are checked instead. Each redraw counts toward a limit of one
            ' million, after which the program reports a settings error and ends with End.
            If (HyoHow) Then
ChkCR3:
                For FPNNX1 = 1 To MAXNM - 1
                    If (USER_NUM = Predat(FPNNX1)) Then GoTo ChkCR4
                Next

                For FPNNX2 = 1 To BozMaxNm
                    If (USER_NUM = BozDat(FPNNX2)) Then GoTo ChkCR4
                Next

                GoTo ChkCR5
ChkCR4:
                kkk3 = kkk3 + 1
                If kkk3 > 1000000 Then
                    FPNNX1 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                    End
                End If
                USER_NUM = CLng(Int(USENM * Rnd() + 1))
                DoEvents()
                GoTo ChkCR3

            End If
ChkCR5:
            If (Not HyoHow) Then

CHKCRG1:
                For FPNNX2 = 1 To BozMaxNm
                    If (USER_NUM = BozDat(FPNNX2)) Then GoTo CHKCRG2
                Next

                '過去に出番号
                For FPNNX1 = 1 To ExtNumSuu
                    If (USER_NUM = ExtNum(FPNNX1)) Then GoTo CHKCRG2
                Next

                GoTo CHKCRG3
CHKCRG2:
                kkk3 = kkk3 + 1
                If kkk3 > 1000000 Then
                    FPNNX1 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                    End
                End If
                USER_NUM = CLng(Int(USENM * Rnd() + 1))
                DoEvents()
                GoTo CHKCRG1

            End If
CHKCRG3: 'OK
            ' The old image is disposed only when it came from a file; MemoryGam images are shared
            ' from IGX.
            If Not MemoryGam Then PIC1.Image?.Dispose()
            PIC1.Image = Nothing
            SeedDat = USER_NUM
            If (MemoryGam) Then
                PIC1.Image = IGX(USER_NUM)
            Else
                Using g0 As New Bitmap(Gname(USER_NUM))
                    PIC1.Image = New Bitmap(g0)
                End Using
            End If
            If FlNameHyo = 2 Then
                ST_HYO.Text = Gnamehyo(USER_NUM)
            End If

            ' In continuous stop mode the first picture ends the spin: USETIME = 1201 makes
            ' Mainroll's next elapsed check pass, and the candidate collection below is skipped.
            If (CntiStp) Then
                USETIME = 1201
                Exit Sub
            End If
            ' The first three pictures shown after Mainroll sets StpChs3 become RNUM3(0..2);
            ' ChsCnt then reaches 3 and the flicker branch above takes over.
            If (StpChs3) And (ChsCnt <= 2) Then
                RNUM3(ChsCnt) = USER_NUM
                ChsCnt = ChsCnt + 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Final pick for the single layout, called once by Timer1_Tick when SyoriNo is 2. In the
    ''' three-candidate stop it tries RNUM3(0), RNUM3(1) and RNUM3(2) in that order and keeps the
    ''' first one that is not excluded. Only when all three fail does it fall back to fresh random
    ''' numbers, so the result is RNUM3(0) whenever that passes. Otherwise it draws a fresh number.
    ''' The chosen number goes to SeedDat, which Mainroll records.
    ''' </summary>
    Private Sub RANDOM_CRRST()
        Dim USER_NUM As Long
        Dim FPNNX1 As Integer
        Dim FPNNX2 As Integer
        ima_w = Int(GamSize * Me.Width / 100)
        ima_h = Int(GamSize * Me.Height / 100)

        Dim kkk3 As Long = 0
        Dim j As Short = 0
        USER_NUM = RNUM3(j)
        ' Here HyoHow checks Predat, BozDat and ExtNum together, while the HyoHow animation in
        ' RANDOM_CR leaves out ExtNum.
        If (HyoHow) And (StpChs3) Then
ChkCR3:
            For FPNNX1 = 1 To MAXNM - 1
                If (USER_NUM = Predat(FPNNX1)) Then GoTo ChkCR1
            Next

            For FPNNX2 = 1 To BozMaxNm
                If (USER_NUM = BozDat(FPNNX2)) Then GoTo ChkCR1
            Next

            '過去に出番号
            For FPNNX1 = 1 To ExtNumSuu
                If (USER_NUM = ExtNum(FPNNX1)) Then GoTo ChkCR1
            Next

            GoTo CHECK_RNUM3
ChkCR1:
            ' j walks the candidates 0, 1 and 2; once past RNUM3(2), each further retry draws a
            ' fresh random number.
            If j < 2 Then
                j = j + 1
                USER_NUM = RNUM3(j)
            Else
                USER_NUM = CLng(Int(USENM * Rnd() + 1))
            End If

            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX1 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            DoEvents()
            GoTo ChkCR3

        End If

        If (Not HyoHow) And (StpChs3) Then
CHKCRG1:

            For FPNNX2 = 1 To BozMaxNm
                If (USER_NUM = BozDat(FPNNX2)) Then GoTo CHKCRG2
            Next


            '過去に出番号
            For FPNNX1 = 1 To ExtNumSuu
                If (USER_NUM = ExtNum(FPNNX1)) Then GoTo CHKCRG2
            Next
            GoTo CHECK_RNUM3
CHKCRG2:
            If j < 2 Then
                j = j + 1
                USER_NUM = RNUM3(j)
            Else
                USER_NUM = CLng(Int(USENM * Rnd() + 1))
            End If

            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX1 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            DoEvents()
            GoTo CHKCRG1

        End If
        ' Reached only when StpChs3 is False, because both candidate branches above leave through
        ' GoTo CHECK_RNUM3.
        kkk3 = 0
        USER_NUM = CLng(Int(USENM * Rnd() + 1))
        If (HyoHow) Then

CHKCR5:
            For FPNNX1 = 1 To MAXNM - 1
                If (USER_NUM = Predat(FPNNX1)) Then GoTo CHKCR6
            Next

            For FPNNX2 = 1 To BozMaxNm
                If (USER_NUM = BozDat(FPNNX2)) Then GoTo CHKCR6
            Next

            '過去に出番号
            For FPNNX1 = 1 To ExtNumSuu
                If (USER_NUM = ExtNum(FPNNX1)) Then GoTo CHKCR6
            Next
            GoTo CHECK_RNUM3
CHKCR6:
            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX1 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            USER_NUM = CLng(Int(USENM * Rnd() + 1))
            DoEvents()
            GoTo CHKCR5

        End If
' Without HyoHow every path checks BozDat and ExtNum here. A candidate that already passed in the
' branch above passes again without change.
CHECK_RNUM3:
        If (Not HyoHow) Then
CHKCRG5:

            For FPNNX2 = 1 To BozMaxNm
                If (USER_NUM = BozDat(FPNNX2)) Then GoTo CHKCRG6
            Next


            '過去に出番号
            For FPNNX1 = 1 To ExtNumSuu
                If (USER_NUM = ExtNum(FPNNX1)) Then GoTo CHKCRG6
            Next

            GoTo CHECK_RNUM4
CHKCRG6:
            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX1 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            USER_NUM = CLng(Int(USENM * Rnd() + 1))
            DoEvents()

            GoTo CHKCRG5

        End If
CHECK_RNUM4:
        ' SeedDat keeps the final number for recording and for the name shown after the draw.
        If Not MemoryGam Then PIC1.Image?.Dispose()
        PIC1.Image = Nothing
        SeedDat = USER_NUM
        If (MemoryGam) Then
            PIC1.Image = IGX(USER_NUM)
        Else
            Using g0 As New Bitmap(Gname(USER_NUM))
                PIC1.Image = New Bitmap(g0)
            End Using
        End If

        If FlNameHyo = 2 Then
            ST_HYO.Text = Gnamehyo(CInt(USER_NUM))
        End If

        ' Leaves USETIME at 1201 in continuous mode; DoStart resets it to 0 before the next spin.
        If CntiStp Then
            USETIME = 1201
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Final pick for the 4- and 16-box layouts: fills boxes 0..UseCRSUU-1 with distinct numbers. A
    ''' number is redrawn if it is an earlier result in Predat(1..MAXNM-1), already taken in this
    ''' pick (X22), in BozDat or in ExtNum. The numbers go to Seed16 for DataPutNM25, and the names
    ''' are joined with "/", so that names A, B and C give "A/B/C".
    ''' </summary>
    Private Sub RANDOM_CR25RST()
        Dim FPNNX1 As Integer
        Dim FPNNX2 As Integer
        Dim X22(49) As Long
        ima_w = Int(GamSize * Me.Width / 100)
        ima_h = Int(GamSize * Me.Height / 100)


        Dim kkk3 As Long = 0
        Dim USER_NUM As Long
        Dim ata_fl As String = ""

        ' UseCRSUU is at most DouSaSyu, so at most 16, which fits both X22 and Seed16.
        For FPNNX1 = 0 To UseCRSUU - 1

            USER_NUM = CLng(Int(USENM * Rnd() + 1))

FPNNX111:

            For FPNNX2 = 1 To MAXNM - 1
                If (USER_NUM = Predat(FPNNX2)) Then GoTo FPNNX112
            Next

            '一度出たもの
            If (FPNNX1 >= 1) Then
                For FPNNX2 = 0 To FPNNX1 - 1
                    If (USER_NUM = X22(FPNNX2)) Then GoTo FPNNX112
                Next
            End If

            For FPNNX2 = 1 To BozMaxNm
                If (USER_NUM = BozDat(FPNNX2)) Then GoTo FPNNX112
            Next

            '過去に出番号
            For FPNNX2 = 1 To ExtNumSuu
                If (USER_NUM = ExtNum(FPNNX2)) Then GoTo FPNNX112
            Next

            GoTo FPNNX113

FPNNX112:
            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX2 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            USER_NUM = CLng(Int(USENM * Rnd() + 1))

            DoEvents()
            GoTo FPNNX111


FPNNX113:
            X22(FPNNX1) = USER_NUM
            If DouSaSyu = 4 Then

                If (MemoryGam) Then
                    PICX(FPNNX1).Image = IGX4(USER_NUM)
                Else
                    PICX(FPNNX1).Image?.Dispose()
                    Using gg0 As New Bitmap(Gname(USER_NUM))
                        PICX(FPNNX1).Image = New Bitmap(gg0)
                    End Using
                End If

            End If

            If DouSaSyu = 16 Then

                If (MemoryGam) Then
                    PICX(FPNNX1).Image = IGX16(USER_NUM)
                Else
                    PICX(FPNNX1).Image?.Dispose()
                    Using gg0 As New Bitmap(Gname(USER_NUM))
                        PICX(FPNNX1).Image = New Bitmap(gg0)
                    End Using
                End If

            End If

            Seed16(FPNNX1) = USER_NUM
            If FPNNX1 = 0 Then
                ata_fl = Gnamehyo(USER_NUM)
            Else
                ata_fl = ata_fl & "/" & Gnamehyo(USER_NUM)
            End If
        Next
        ' AtaFLname25 is updated only when FlNameHyo is 2.
        If FlNameHyo = 2 Then
            ST_HYO.Text = ata_fl
            AtaFLname25 = ata_fl
        End If

        Exit Sub

    End Sub
    ''' <summary>
    ''' One animation tick for the grid layouts, drawing UseCRSUU distinct numbers on each tick;
    ''' unlike the final pick it neither stores them in Seed16 nor keeps the joined names.
    ''' </summary>
    Private Sub RANDOM_CR25()
        Dim FPNNX1 As Short
        Dim FPNNX2 As Integer
        Dim X22(15) As Long
        ima_w = Int(GamSize * Me.Width / 100)
        ima_h = Int(GamSize * Me.Height / 100)


        Dim kkk3 As Long = 0
        Dim USER_NUM As Long
        Dim ata_fl As String = ""

        ' The animation only avoids earlier results and repeats within this frame. The final pick
        ' in RANDOM_CR25RST also applies BozDat and ExtNum. After a million tries either one
        ' reports that too few pictures are left and ends the program, as the single pick does.
        For FPNNX1 = 0 To UseCRSUU - 1

            USER_NUM = CLng(Int(USENM * Rnd() + 1))

FPNNX111:

            For FPNNX2 = 1 To MAXNM - 1
                If (USER_NUM = Predat(FPNNX2)) Then GoTo FPNNX112
            Next

            '一度出たもの
            If (FPNNX1 >= 1) Then
                For FPNNX2 = 0 To FPNNX1 - 1
                    If (USER_NUM = X22(FPNNX2)) Then GoTo FPNNX112
                Next
            End If


            GoTo FPNNX113

FPNNX112:
            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX2 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            USER_NUM = CLng(Int(USENM * Rnd() + 1))

            DoEvents()
            GoTo FPNNX111

FPNNX113:

            X22(FPNNX1) = USER_NUM
            If DouSaSyu = 4 Then

                If (MemoryGam) Then
                    PICX(FPNNX1).Image = IGX4(USER_NUM)
                Else
                    PICX(FPNNX1).Image?.Dispose()
                    Using gg0 As New Bitmap(Gname(USER_NUM))
                        PICX(FPNNX1).Image = New Bitmap(gg0)
                    End Using
                End If

            End If

            If DouSaSyu = 16 Then

                If (MemoryGam) Then
                    PICX(FPNNX1).Image = IGX16(USER_NUM)
                Else
                    PICX(FPNNX1).Image?.Dispose()
                    Using gg0 As New Bitmap(Gname(USER_NUM))
                        PICX(FPNNX1).Image = New Bitmap(gg0)
                    End Using
                End If

            End If

            If FPNNX1 = 0 Then
                ata_fl = Gnamehyo(USER_NUM)
            Else
                ata_fl = ata_fl & "/" & Gnamehyo(USER_NUM)
            End If
        Next

        If FlNameHyo = 2 Then
            ST_HYO.Text = ata_fl
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Starts one draw and, in continuous stop mode, the rounds that follow. It checks that a slot
    ''' is left, chooses the stop mode, clears the pictures, starts Timer1 and Timer2 and runs
    ''' Mainroll, which returns only when the draw and its waits are over. The Do loop repeats only
    ''' through Continue Do; every other path leaves through Exit Do or Exit Sub.
    ''' </summary>
    Private Sub DoStart()

        Do
            ' While the opening background from GAMEN_SET (GSetFL 12) is shown, this call only
            ' runs BackGamSet and starts no draw; a draw needs a further start once GSetFL has
            ' changed.
            If (GSetFL = 12) Then
                BackGamSet()
            Else
                If Retry55 Then
                    RetryNM = MAXNM - 1
                Else
                    RetryNM = MAXNM
                End If

                ' A RetryNM past ATA_KAZU means no slot is left. With ATA_KAZU = 10 and MAXNM = 11
                ' and no retry, the prompt appears: No returns with nothing drawn, and Yes sets
                ' EndFlgX and closes.
                If (RetryNM > ATA_KAZU) Then
                    Dim flx1 As Short
                    flx1 = MsgBox("残り本数がありません。" & vbCrLf & "終了後にデータをクリアしてください。" & vbCrLf & "終了しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "終了")
                    If (flx1 = MsgBoxResult.Yes) Then
                        EndFlgX = True
                        Close()
                        Exit Sub
                    End If
                    Exit Sub
                End If

                SlowSTP = False
                StpChs3 = False
                ChsCnt = 0
                Randomize()
                StpSyu = 0
                ' A reach stop is possible only when NowAtari for this round is below ReachNo.
                ' Kakatpritu is then the percent chance of the slow stop, and the rest go to the
                ' three-candidate stop, so with Kakatpritu = 30 about 30 of 100 reaches slow down.
                If (NowAtari(MAXNM) < ReachNo) Then
                    If (100 * Rnd() < Kakatpritu) Then
                        StpSyu = 1
                    Else
                        StpSyu = 2
                    End If
                End If
                ' Grid draws always use the plain stop.
                If DouSaSyu <> 1 Then
                    StpSyu = 0
                    SlowSTP = False
                    StpChs3 = False
                    ChsCnt = 0
                End If

                If (DouSaSyu >= 4) Then
                    PicInit_25()
                Else
                    PicInit()
                End If


                ' Intervals are kept in units of 10 ms, so HyoInt = 5 gives a 50 ms tick. TMint1
                ' is the slow stop's growing interval and starts again from here.
                TMint1 = HyoInt * 10

                Timer1.Interval = HyoInt * 10

                ' Continuous stop works only with the single layout. With 4 or 16 boxes the draw
                ' is refused, and EndFlgX makes the caller close the form.
                If (CntiStp) Then
                    StpSyu = 0
                    If DouSaSyu <> 1 Then
                        Dim sts As Short = MsgBox("連続停止モードでは" & vbCrLf & "複数抽選の設定はできません！", MsgBoxStyle.Critical, Nothing)
                        EndFlgX = True
                        Exit Sub
                    End If

                End If
                MSGHYO()

                If (BkGamUse) Then
                    BackGamSet()
                End If

                DouSa = True
                GmMODE = 1
                Timer1.Enabled = True
                Timer2.Enabled = True
                開始 = timeGetTime()
                SndGO(0)
                ' Clears a stop request (1201) left over from the last draw, which would otherwise
                ' end this spin at once.
                USETIME = 0
                If K_CK1 Then
                    ST_HYO.Visible = False
                End If
                If FlNameHyo = 2 Then
                    ST_HYO.Text = ""
                    ST_HYO.Visible = True
                End If

                If (MsHyo) And (IcnUse) Then
                    Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "\stop.ico")

                End If
                ' FcEnd is cleared just before Mainroll, so only an Escape or a close during this
                ' draw stops it.
                FcEnd = False
                Mainroll()
                ' Continuous stop runs the next round without a click when its Jundat equals that
                ' of the round just drawn. After round 5, MAXNM is 6, so Jundat(6) = Jundat(5)
                ' runs the loop again.
                If CntiStp And (Not FcEnd) Then
                    If (MAXNM >= 2) And (Jundat(MAXNM) = Jundat(MAXNM - 1)) Then
                        Continue Do
                    End If
                End If

            End If
            Exit Do
        Loop

    End Sub
    ''' <summary>
    ''' Runs the draw's phases on the UI thread in turn: the spin, an optional reach phase, the
    ''' final pick, recording, sounds and waits, and an optional wait for the user. Each phase is a
    ''' 10 ms Sleep plus DoEvents loop, so timer ticks and input handlers still run inside it. Each
    ''' loop checks FcEnd and closes the form when it is set.
    ''' </summary>
    Private Sub Mainroll()
        開始 = timeGetTime()
        Do
            停止 = timeGetTime
            経過 = (USETIME + (停止 - 開始) / 1000)
            If 経過 >= StpTime Then
                USETIME = 0
                Exit Do
            End If
            Call Sleep(10)
            DoEvents()
            If FcEnd Then
                Me.Close()
                Exit Sub
            End If
        Loop
        ' The reach phase has its own start stamp 開始2 and its own length: SlowTime for the slow
        ' stop, or ReachT3 for three candidates. In the second case Timer1 switches to TINT1 * 10
        ' ms and Timer3 starts flashing. USETIME was reset when the spin ended, so a new stop
        ' request is needed to cut this phase short.
        If StpSyu >= 1 Then
            SndSTP()
            SndGO(2)
            If StpSyu = 1 Then
                SlowSTP = True
                ReachTime = SlowTime
            End If
            If StpSyu = 2 Then
                StpChs3 = True
                ReachTime = ReachT3
                Timer1.Interval = TINT1 * 10
                Timer3.Enabled = True
            End If
            開始2 = timeGetTime()
            Do
                停止 = timeGetTime
                経過 = (USETIME + (停止 - 開始2) / 1000)
                If 経過 >= ReachTime Then
                    Exit Do
                End If
                Call Sleep(10)
                DoEvents()
                If FcEnd Then
                    Me.Close()
                    Exit Sub
                End If
            Loop

        End If
        ' SyoriNo = 2 asks Timer1_Tick for the final pick, and this loop waits until that tick
        ' sets 3; Timer1 is still enabled at this point, so the tick does come.
        SyoriNo = 2
        Do
            Call Sleep(10)
            DoEvents()
            If SyoriNo = 3 Then
                Exit Do
            End If
        Loop
        ' NowNO is the NowAtari value of the slot being written: the replaced one on retry,
        ' otherwise the new one.
        If Retry55 Then
            NowNO = NowAtari(MAXNM - 1)
        Else
            NowNO = NowAtari(MAXNM)
        End If

        If DouSaSyu > 1 Then
            DataPutNM25()
        Else
            ' After a three-candidate stop PIC1 is made visible, and the name is taken from
            ' SeedDat, the final pick.
            If StpSyu = 2 Then
                PIC1.Visible = True
                If FlNameHyo = 2 Then
                    ST_HYO.Text = Gnamehyo(SeedDat)
                End If
            End If

            DoEvents()
            Me.Refresh()
            Dim rr1 As Long
            ' On retry the result overwrites slot MAXNM - 1 and MAXNM stays; otherwise it fills
            ' MAXNM, which advances just below.
            If Retry55 Then
                ' The replaced draw goes to BOZBOZ.REC, and is excluded from later draws.
                BozMaxNm = DataPutBoz(Predat(MAXNM - 1), NowAtari(MAXNM - 1))
                rr1 = DataPutNM(SeedDat, MAXNM - 1)
            Else
                rr1 = DataPutNM(SeedDat, MAXNM)
            End If
        End If

        If Not Retry55 Then
            MAXNM = MAXNM + 1
        End If
        Retry55 = False
        LBR55.Visible = False
        ' The background goes back to GSC2 after the flashing timers have stopped; the same reset
        ' follows again after each wait below.
        If Not TrsFlg Then
            Me.BackColor = ColorTranslator.FromWin32(GSC2)
        End If
        SndGO(1)
        If MsHyo Then
            Me.Cursor = System.Windows.Forms.Cursors.No
        End If
        If FlNameHyo >= 1 Then
            If (DouSaSyu > 1) Then
                ST_HYO.Text = AtaFLname25
            Else
                ST_HYO.Text = Gnamehyo(SeedDat)
            End If
            ST_HYO.Visible = True

        End If
        ' The sound is chosen by the first threshold NowNO is below. With AtaSlv1 = 2, AtaSlv2 = 4
        ' and AtaSlv3 = 6, NowNO = 3 plays SndGO(4), and NowNO = 6 plays none.
        If NowNO < AtaSlv1 Then
            SndGO(3)
        ElseIf (NowNO < AtaSlv2) Then
            SndGO(4)
        ElseIf (NowNO < AtaSlv3) Then
            SndGO(5)
        Else
        End If

        ' For NowNO below Stpfrs, Timer4 flashes the background while TMwaitMM waits LastTime
        ' seconds; continuous mode skips this.
        If (NowNO < Stpfrs) And (Not CntiStp) Then
            TMCNT4 = 0
            Timer4.Enabled = True
            Dim mvg As Boolean = TMwaitMM(1000 * LastTime)
            Timer4.Enabled = False
        End If

        If Not TrsFlg Then
            Me.BackColor = ColorTranslator.FromWin32(GSC2)
        End If
        LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
        LBZ.ForeColor = ColorTranslator.FromWin32(GSC1)
        If Not TrsFlg Then
            Me.BackColor = ColorTranslator.FromWin32(GSC2)
        End If
        ' The result is held for HyoFlz seconds, or for CntiTime seconds in continuous mode,
        ' before the next step.
        If Not CntiStp Then
            Dim tmc1 As Boolean = TMwaitMM(1000 * HyoFlz)
            If (FcEnd) Then
                Me.Close()
                Exit Sub
            End If
        Else
            Dim tmc1 As Boolean = TMwaitMM(1000 * CntiTime)
            If (FcEnd) Then
                Me.Close()
                Exit Sub
            End If

        End If


        ' With StpChk the form switches to the GSC4 and GSC3 colours and waits until the next key
        ' or click clears StpChkBrk; the handlers do that before anything else. Display mode and
        ' continuous mode skip this wait.
        If (StpChk) And (Not DisPlayMode) And (Not CntiStp) Then
            StpChkBrk = True
            If Not TrsFlg Then
                Me.BackColor = ColorTranslator.FromWin32(GSC4)
            End If
            LBY.ForeColor = ColorTranslator.FromWin32(GSC3)
            LBZ.ForeColor = ColorTranslator.FromWin32(GSC3)
            ST_HYO.ForeColor = ColorTranslator.FromWin32(GSC3)

            If (MsHyo) And (IcnUse) Then
                Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "\next.ico")

            End If
            If (MsHyo) And (Not IcnUse) Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If

            If K_CK1 Then
                ST_HYO.Visible = True
                ' In the single layout, MAXNM - 1 is the round just drawn in both cases: normally
                ' MAXNM has already advanced, and on retry the written slot was MAXNM - 1.
                NowAtMSG = K_NAM(Jundat(MAXNM - 1))
                ST_HYO.Text = NowAtMSG
            End If

            Do
                Call Sleep(10)
                DoEvents()
                If Not StpChkBrk Then
                    Exit Do
                End If
                If (FcEnd) Then
                    Me.Close()
                    Exit Sub
                End If
            Loop

        End If
        If (BkGamUse) Then
            Dim rt As Long = BackGamSet_Rzt(MAXNM)
        End If

        ' In display mode the records are cleared when all slots are used, and numbering starts
        ' again at 1, so the automatic draws go on in a loop.
        If (MAXNM > ATA_KAZU) And (DisPlayMode) Then
            Call DataClr()
            MAXNM = 1
        End If
        If Not TrsFlg Then
            Me.BackColor = ColorTranslator.FromWin32(GSC2)
        End If
        LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
        LBZ.ForeColor = ColorTranslator.FromWin32(GSC1)
        ST_HYO.ForeColor = ColorTranslator.FromWin32(GSC1)

        ' Shows the name of the next round, MAXNM, with the StartST prefix.
        If K_CK1 Then
            ST_HYO.Visible = True
            ST_HYO.ForeColor = ColorTranslator.FromWin32(GSC1)
            NowAtMSG = K_NAM(Jundat(MAXNM))
            ST_HYO.Text = StartST & NowAtMSG
        End If
        LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
        LBY.Text = Format(MAXNM, "####") & "回目"
        LBY.Left = Me.Width - LBY.Width - 2
        If (MsHyo) And (IcnUse) Then
            Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "\go.ico")
        End If

        If (MsHyo) And (Not IcnUse) Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        ' DouSaGam_SET runs after MAXNM has its new value, so the layout and UseCRSUU match the
        ' next round. DouSa is cleared last, which lets the handlers and DispTM start another
        ' draw.
        DouSaGam_SET()
        DouSa = False
        BozSetFlg = True
    End Sub
    ''' <summary>
    ''' Sets the background for the coming draw. With DsaGamFl every draw uses image 13 or none;
    ''' otherwise it uses the image for this round's Jundat entry. An AtaUse of 1 means an image and
    ''' 0 means none, and GSetFL skips the reassignment when that image is already shown.
    ''' </summary>
    Private Sub BackGamSet()
        If (DsaGamFl) Then
            If AtaUse(13) = 1 Then
                If GSetFL <> 13 Then
                    Me.BackgroundImage = Nothing
                    Me.BackgroundImage = BKIGX(13)
                    GSetFL = 13
                End If
            End If
            If AtaUse(13) = 0 Then
                If GSetFL <> -1 Then
                    Me.BackgroundImage = Nothing
                    GSetFL = -1
                End If
            End If

        Else
            If AtaUse(Jundat(MAXNM)) = 1 Then
                If GSetFL <> Jundat(MAXNM) Then
                    Me.BackgroundImage = Nothing
                    Me.BackgroundImage = BKIGX(Jundat(MAXNM))
                    GSetFL = Jundat(MAXNM)
                End If
            End If
            If AtaUse(Jundat(MAXNM)) = 0 Then
                If GSetFL <> -1 Then
                    Me.BackgroundImage = Nothing
                    GSetFL = -1
                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' Background for round NM when a result is shown or the retry target changes. It works like
    ''' BackGamSet's per-round branch, without the DsaGamFl case; callers discard the return value.
    ''' </summary>
    Private Function BackGamSet_Rzt(ByVal NM As Short) As Long
        If AtaUse(Jundat(NM)) = 1 Then
            If GSetFL <> Jundat(NM) Then
                Me.BackgroundImage = BKIGX(Jundat(NM))
                GSetFL = Jundat(NM)
            End If
        End If
        If AtaUse(Jundat(NM)) = 0 Then
            If GSetFL <> -1 Then
                Me.BackgroundImage = Nothing
                GSetFL = -1
            End If
        End If

    End Function
    ''' <summary>
    ''' Chooses the layout for round MAXNM from GamJunB: 16 and 4 select the grids, and any other
    ''' value the single box. For a grid, KaiSuuHyo_M then counts how many boxes it fills.
    ''' </summary>
    Private Sub DouSaGam_SET()

        Select Case GamJunB(MAXNM)
            Case 16
                DouSaSyu = 16
                Call GAMEN_SET16()
                KaiSuuHyo_M()

            Case 4
                DouSaSyu = 4
                Call GAMEN_SET4()
                KaiSuuHyo_M()

            Case Else
                DouSaSyu = 1
                Call GAMEN_SET1()
                KaiSuuHyo()
        End Select
        PreDouSaSyu = DouSaSyu

    End Sub
    ''' <summary>
    ''' Single layout: the label shows the round to be drawn, MAXNM - 1 on retry, and exactly one
    ''' box is filled.
    ''' </summary>
    Private Sub KaiSuuHyo()

        If GSCtry Then
            If Retry55 Then
                LBY.Text = Format(MAXNM - 1, "####") & "回目"
            Else
                LBY.Text = Format(MAXNM, "####") & "回目"

            End If
            LBY.Left = Me.Width - LBY.Width - 2
        End If
        UseCRSUU = 1

    End Sub
    ''' <summary>
    ''' UseCRSUU counts the rounds from MAXNM onward that share MAXNM's Jundat, up to DouSaSyu;
    ''' unused boxes are hidden and the label shows the range. With DouSaSyu = 4, MAXNM = 5 and
    ''' Jundat(5..8) = 3, 3, 3, 7, UseCRSUU becomes 3, PICX(3) is hidden and the label reads 5～7.
    ''' </summary>
    Private Sub KaiSuuHyo_M()
        Dim BozNM As Integer
        Dim K99 As Integer
        Dim JNDT As Short = DouSaSyu - 1
        UseCRSUU = 1
        For K99 = 1 To JNDT
            If Jundat(MAXNM) = Jundat(MAXNM + K99) Then
                BozNM = MAXNM + K99
                UseCRSUU = 1 + K99
            Else
                Exit For
            End If
            ' The count stops once MAXNM + K99 reaches ATA_KAZU, so the group never reaches past
            ' the last slot; that last round itself has already been counted.
            If MAXNM + K99 = ATA_KAZU Then
                Exit For
            End If
        Next
        If UseCRSUU < DouSaSyu Then
            For K99 = UseCRSUU To JNDT
                PICX(K99).Visible = False
            Next
        Else
            For K99 = 0 To DouSaSyu - 1
                PICX(K99).Visible = True
            Next

        End If
        ' With no matching next round, BozNM is still 0, and the label then shows MAXNM～MAXNM.
        If BozNM = 0 Then BozNM = MAXNM
        LBY.Text = Format(MAXNM, "####") & "～" & Format(BozNM, "####") & "回目"
        LBY.Left = Me.Width - LBY.Width - 2

    End Sub
    ''' <summary>
    ''' Centres PIC1 at GamSize percent of the form: a width of 1000 and GamSize 80 give left 100
    ''' and width 800. The height uses the same rule.
    ''' </summary>
    Private Sub GAMEN_SET1()
        On Error GoTo GAMEN_SET_E1
        Dim i As Short
        For i = 0 To 15
            PICX(CInt(i)).Visible = False
            PICX(CInt(i)).BackColor = System.Drawing.Color.Transparent
        Next i

        PIC1.Left = Int(0.5 * (100 - GamSize) * Me.Width / 100)
        PIC1.Top = Int(0.5 * (100 - GamSize) * Me.Height / 100)
        PIC1.Width = Int(GamSize * Me.Width / 100)
        PIC1.Height = Int(GamSize * Me.Height / 100)
        ' PIC1 is made visible after the loop has hidden all sixteen PICX boxes, so it ends up
        ' shown even if one of those controls is PIC1.
        PIC1.Visible = True
        ' The old picture is cleared only with StpChk, and only outside continuous mode or when
        ' BeginFlg_1 is True after a grid layout. Continuous draws therefore keep the last picture
        ' until the next one replaces it. The flags below mark this layout as current and the two
        ' grids as due for a clear.
        If ((Not (CntiStp) Or BeginFlg_1)) Then
            If (StpChk) Then
                PIC1.Image = Nothing
            End If
        End If
        BeginFlg_1 = False
        BeginFlg_4 = True
        BeginFlg_16 = True

        Select Case ImgHyoFlg
            Case 1
                PIC1.SizeMode = PictureBoxSizeMode.Zoom

            Case 2
                PIC1.SizeMode = PictureBoxSizeMode.StretchImage
            Case Else
                PIC1.SizeMode = PictureBoxSizeMode.CenterImage

        End Select

        Exit Sub
GAMEN_SET_E1:
        Dim sts As Short = MsgBox("画面の設定ができませんでした！(SET1)" & vbCrLf & "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical, Nothing)

    End Sub
    ''' <summary>
    ''' 2 by 2 grid of half-size boxes, starting at PIC1's top-left corner: boxes 0 and 1 form the
    ''' top row and 2 and 3 the row below. With a width of 1000 and GamSize 80, each box is 400
    ''' wide, at left 100 and 500.
    ''' </summary>
    Private Sub GAMEN_SET4()
        On Error GoTo GAMEN_SET_E4

        Dim i As Short
        For i = 4 To 15
            PICX(CInt(i)).Visible = False
        Next i

        For i = 0 To 3
            PICX(CInt(i)).Visible = True
            PICX(CInt(i)).BackColor = System.Drawing.Color.Transparent
        Next i

        PICX(0).Left = Int(0.5 * (100 - GamSize) * Me.Width / 100)
        PICX(0).Top = Int(0.5 * (100 - GamSize) * Me.Height / 100)
        PICX(0).Width = Int(0.5 * GamSize * Me.Width / 100)
        PICX(0).Height = Int(0.5 * GamSize * Me.Height / 100)

        PICX(1).Left = PICX(0).Left + PICX(0).Width
        PICX(1).Top = PICX(0).Top

        PICX(2).Left = PICX(0).Left
        PICX(2).Top = PICX(0).Top + PICX(0).Height

        PICX(3).Left = PICX(1).Left
        PICX(3).Top = PICX(2).Top

        For i = 0 To 3
            PICX(i).Width = PICX(0).Width
            PICX(i).Height = PICX(0).Height
            ' Same clearing rule as in GAMEN_SET1, keyed on BeginFlg_4.
            If ((Not (CntiStp) Or BeginFlg_4)) Then
                If (StpChk) Then
                    PICX(i).Image = Nothing
                End If
            End If
            Select Case ImgHyoFlg
                Case 1
                    PICX(i).SizeMode = PictureBoxSizeMode.Zoom

                Case 2
                    PICX(i).SizeMode = PictureBoxSizeMode.StretchImage
                Case Else
                    PICX(i).SizeMode = PictureBoxSizeMode.CenterImage

            End Select

        Next
        BeginFlg_1 = True
        BeginFlg_4 = False
        BeginFlg_16 = True


        Exit Sub
GAMEN_SET_E4:
        Dim sts As Short = MsgBox("画面の設定ができませんでした！(SET5)" & vbCrLf & "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical, Nothing)
    End Sub
    ''' <summary>
    ''' 4 by 4 grid: box i sits in row i \ 4 and column i Mod 4, each a quarter of the GamSize area.
    ''' A width of 1000 and GamSize 80 give 200-pixel columns at left 100, 300, 500 and 700.
    ''' </summary>
    Private Sub GAMEN_SET16()
        On Error GoTo GAMEN_SET_E16
        Dim i As Short
        For i = 0 To 15
            PICX(CInt(i)).Visible = True
            PICX(CInt(i)).BackColor = System.Drawing.Color.Transparent
        Next i

        PICX(0).Left = Int(0.5 * (100 - GamSize) * Me.Width / 100)
        PICX(0).Top = Int(0.5 * (100 - GamSize) * Me.Height / 100)
        PICX(0).Width = Int(0.25 * GamSize * Me.Width / 100)
        PICX(0).Height = Int(0.25 * GamSize * Me.Height / 100)

        PICX(1).Left = PICX(0).Left + PICX(0).Width
        PICX(2).Left = PICX(0).Left + 2 * PICX(0).Width
        PICX(3).Left = PICX(0).Left + 3 * PICX(0).Width

        PICX(4).Top = PICX(0).Top + PICX(0).Height
        PICX(8).Top = PICX(0).Top + 2 * PICX(0).Height
        PICX(12).Top = PICX(0).Top + 3 * PICX(0).Height

        PICX(1).Top = PICX(0).Top
        PICX(2).Top = PICX(0).Top
        PICX(3).Top = PICX(0).Top

        PICX(5).Top = PICX(4).Top
        PICX(6).Top = PICX(4).Top
        PICX(7).Top = PICX(4).Top

        PICX(9).Top = PICX(8).Top
        PICX(10).Top = PICX(8).Top
        PICX(11).Top = PICX(8).Top

        PICX(13).Top = PICX(12).Top
        PICX(14).Top = PICX(12).Top
        PICX(15).Top = PICX(12).Top

        PICX(4).Left = PICX(0).Left
        PICX(8).Left = PICX(0).Left
        PICX(12).Left = PICX(0).Left

        PICX(5).Left = PICX(1).Left
        PICX(9).Left = PICX(1).Left
        PICX(13).Left = PICX(1).Left

        PICX(6).Left = PICX(2).Left
        PICX(10).Left = PICX(2).Left
        PICX(14).Left = PICX(2).Left

        PICX(7).Left = PICX(3).Left
        PICX(11).Left = PICX(3).Left
        PICX(15).Left = PICX(3).Left

        For i = 0 To 15
            PICX(i).Width = PICX(0).Width
            PICX(i).Height = PICX(0).Height
            If ((Not (CntiStp) Or BeginFlg_16)) Then
                If (StpChk) Then
                    PICX(i).Image = Nothing
                End If
            End If
            Select Case ImgHyoFlg
                Case 1
                    PICX(i).SizeMode = PictureBoxSizeMode.Zoom

                Case 2
                    PICX(i).SizeMode = PictureBoxSizeMode.StretchImage
                Case Else
                    PICX(i).SizeMode = PictureBoxSizeMode.CenterImage

            End Select

        Next
        BeginFlg_1 = True
        BeginFlg_4 = True
        BeginFlg_16 = False


        Exit Sub

GAMEN_SET_E16:
        Dim sts As Short = MsgBox("画面の設定ができませんでした！(SET16)" & vbCrLf & "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical, Nothing)

    End Sub
    ''' <summary>
    ''' Sizes and places the form, then sets fonts that scale with its height: Height / 15 for the
    ''' round and name labels, / 50 for the hint line and / 12 for the test messages. A 768-pixel
    ''' form gives 51, 15 and 64.
    ''' </summary>
    Private Sub GAMEN_SET()
        On Error GoTo GAMEN_SET_E
        Me.Left = 0
        Me.Top = 0
        Me.Height = Gam_H
        Me.Width = Gam_W
        If (UserSize) Then
            Me.Width = UserSzXX
            Me.Height = UserSzYY
        End If

        If UserItch Then
            Me.Left = UserXX
            Me.Top = UserYY
        Else
            ' Centres the form on the screen size Gam_W by Gam_H, so a width of 1280 on 1920 gives
            ' left 320.
            Me.Left = CInt((Gam_W - Me.Width) / 2)
            Me.Top = CInt((Gam_H - Me.Height) / 2)
        End If
        MyBase.BackColor = ColorTranslator.FromWin32(GSC2)
        Dim FontSz As Integer = Int(Me.Height / 15)
        If GSCtry Then
            LBY.AutoSize = True
            LBY.Text = Format(MAXNM, "#") & "回目"
            LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
            LBY.Font = New System.Drawing.Font("ＭＳ ゴシック", FontSz, FontStyle.Regular)
            LBY.Left = Me.Width - LBY.Width - 2
            LBY.Top = Me.Height - LBY.Height
        Else
            LBY.Visible = False
        End If
        If K_CK1 Then
            ST_HYO.Visible = True
            ST_HYO.Text = StartST & "＊＊＊"
            ST_HYO.ForeColor = ColorTranslator.FromWin32(GSC1)
            ST_HYO.Font = New System.Drawing.Font("ＭＳ ゴシック", FontSz, FontStyle.Regular)
            ST_HYO.Left = 10
            ST_HYO.Top = 0
            ST_HYO.Text = StartST & K_NAM(Jundat(MAXNM))
        Else
            ST_HYO.Visible = False
        End If
        '   下部説明文字
        FontSz = Int(Me.Height / 50)
        If GSCMsg Then
            LBZ.AutoSize = True
            LBZ.Font = New System.Drawing.Font("ＭＳ ゴシック", FontSz, FontStyle.Regular)
            LBZ.Text = " [BackSpace]:機能説明"

            LBZ.ForeColor = ColorTranslator.FromWin32(GSC1)
            LBZ.Top = Me.Height - LBZ.Height - 5
            LBZ.Left = 0
        Else
            LBZ.Visible = False
        End If
        FontSz = Int(Me.Height / 12)
        If TestVer Then
            Trymsg.Visible = True
            Trymsg.Font = New System.Drawing.Font("ＭＳ ゴシック", FontSz, FontStyle.Regular)
            Trymsg.Top = Me.Height / 2 - Trymsg.Height - 100
            Trymsg.Left = (Me.Width - Trymsg.Width) / 2
            Tstmsg.Visible = True
            Tstmsg.Font = New System.Drawing.Font("ＭＳ ゴシック", FontSz, FontStyle.Regular)
            Tstmsg.Top = Me.Height / 2 + 100
            Tstmsg.Left = (Me.Width - Tstmsg.Width) / 2
        Else
            Trymsg.Visible = False
            Tstmsg.Visible = False
        End If
        FontSz = Int(Me.Height / 15)
        LBR55.AutoSize = True
        LBR55.Font = New System.Drawing.Font("ＭＳ ゴシック", FontSz, FontStyle.Regular)
        LBR55.Left = Me.Width - LBR55.Width
        LBR55.Top = 10
        LBR55.ForeColor = ColorTranslator.FromWin32(GSC1)

        ' A TransparencyKey equal to the GSC2 background makes those areas see-through. The
        ' background image code is skipped here, and main4_Load has already turned BkGamUse off in
        ' this mode.
        If (TrsFlg) Then
            Me.TransparencyKey = ColorTranslator.FromWin32(GSC2)
            Exit Sub
        End If

        If (BkGamUse) Then
            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
            ' An AtaUse(12) of 1 shows the opening image and sets GSetFL to 12, which makes
            ' DoStart's first call only switch the background.
            If (AtaUse(12) = 1) Then
                GSetFL = 12
                Me.BackgroundImage = BKIGX(12)
            Else
                GSetFL = -1
                Me.BackgroundImage = Nothing
            End If
        End If

        Exit Sub
GAMEN_SET_E:

        Dim sts As Long = MsgBox("画面の設定ができませんでした！" & vbCrLf & "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical, Nothing)


    End Sub

    ''' <summary>
    ''' Drives the picture animation at Timer1's interval. When Mainroll has set SyoriNo to 2, it
    ''' stops Timer1 to Timer3 before the final pick, so no later animation tick overwrites the
    ''' result; it then sets SyoriNo to 3 to release Mainroll.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If SyoriNo = 2 Then
            Timer1.Enabled = False
            Timer2.Enabled = False
            Timer3.Enabled = False
            If DouSaSyu > 1 Then
                RANDOM_CR25RST()
            Else
                RANDOM_CRRST()
            End If
            SyoriNo = 3
            Exit Sub
        End If

        If DouSaSyu > 1 Then
            RANDOM_CR25()
        Else
            RANDOM_CR()
        End If

        ' In the slow stop each tick lengthens the interval by SlowAdd * 10 ms, so from 50 ms with
        ' SlowAdd = 2 it goes 70, 90, 110 and so on.
        If (SlowSTP) Then
            TMint1 = TMint1 + SlowAdd * 10
            Timer1.Interval = TMint1
        End If
    End Sub
    ''' <summary>
    ''' Loads up to 1000 recorded results from KAZKAZ.REC into SDAT and Predat. A b1 of -1 marks the
    ''' first free record, and MAXNM becomes its number: results in records 1 to 3 and -1 in record
    ''' 4 give MAXNM = 4. With no -1 the loop runs to the end and MAXNM is 1001.
    ''' </summary>
    Private Sub ShokiData()
        On Error GoTo SHOKIDATA_GOSUB_ERR

        Dim FileNum41 As Integer = FreeFile()
        Dim sfile As String, KZXX As Short
        With My.Application
            On Error GoTo SHOKIDATA_GOSUB_ERR
            sfile = .Info.DirectoryPath & "\KAZKAZ.REC"
        End With
        Dim CKnum As Integer
        FileClose(FileNum41)
        FileOpen(FileNum41, sfile, OpenMode.Random, OpenAccess.Default, OpenShare.Default, 20)

        For CKnum = 1 To 1000
            Dim rd As data2
            FileGet(FileNum41, rd, CKnum)
            SDAT(CKnum) = rd.b1
            Predat(CKnum) = rd.b1
            If (SDAT(CKnum) = -1) Then GoTo SHOKIDATA_GOSUB_ENDDATA1
        Next
SHOKIDATA_GOSUB_ENDDATA1:
        MAXNM = CKnum
        FileClose(FileNum41)
        BozMaxNm = DataGetBoz() - 1
        Exit Sub

SHOKIDATA_GOSUB_ERR:
        KZXX = MsgBox("データが不正です！(SHOKIDATA)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "データの初期化")

        FileClose(FileNum41)
    End Sub

    ''' <summary>
    ''' Order matters here: DataRead and ShokiData fill the settings and MAXNM that GAMEN_SET and
    ''' DouSaGam_SET read. PICX must also be filled before DouSaGam_SET touches the boxes.
    ''' </summary>
    Private Sub main4_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.DoubleBuffered = True
        DataRead()
        If TopHyo Then
            Me.TopMost = True
        End If

        Dim OOK8 As Short
        USENM = K_TD2
        Dim TTP1 As String, LLK As Short
        ' When MsHyo is False a second call with 0 follows; FormClosed calls ShowCursor(-1) again
        ' in that case.
        Dim sts As Long = ShowCursor(-1)
        If (MsHyo = False) Then
            sts = ShowCursor(0)
        End If
        StpChkBrk = False
        ' The key is "PIC" & (LLK + 1), because + binds tighter than &, which gives PIC1 to PIC16
        ' for indexes 0 to 15.
        For LLK = 0 To 15
            TTP1 = "PIC" & LLK + 1
            PICX(CInt(LLK)) = DirectCast(Me.Controls.Item(TTP1), System.Windows.Forms.PictureBox)

        Next LLK

        LBZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 8, FontStyle.Regular)

        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        DispTM.Enabled = False
        EndFlgX = False
        Retry55 = False
        LBY.Text = ""
        LBZ.Text = ""
        BozSetFlg = False
        Call ShokiData()
        GmMODE = 0
        If (TrsFlg) Then
            BkGamUse = False
        End If
        GAMEN_SET()
        DouSaGam_SET()
        ' All timer settings are in units of 10 ms, as in DoStart.
        TMint1 = HyoInt * 10

        Timer1.Interval = HyoInt * 10
        Timer2.Interval = FrsInt * 10

        Timer3.Interval = DINT1 * 10
        Timer4.Interval = DINT2 * 10

        For OOK8 = 0 To 4
            BKGCOL(OOK8) = BKX(OOK8)
            STRCOL(OOK8) = SCX(OOK8)
        Next OOK8

        If (MsHyo) And (IcnUse) Then
            Me.Cursor = New System.Windows.Forms.Cursor(My.Application.Info.DirectoryPath & "\go.ico")
        End If
        DouSa = False
        SetAll_Click(Me)
        ' In display mode DispTM starts the draws, and the key and child-click handlers ignore
        ' every input except Escape.
        If DisPlayMode Then
            Dim sts01 As Long = MsgBox("ディスプレイモードで実行します！" & vbCrLf & "(自動実行)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            DispTM.Enabled = True
        Else
            DispTM.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Display-mode auto start. DispCnt counts ticks while no draw runs; during a draw it stays at
    ''' 1, because DoStart's loops let this handler run and each such tick resets it. After a draw
    ''' the ticks raise it to 2 and then 3, and the next tick starts a draw.
    ''' </summary>
    Private Sub DispTM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DispTM.Tick
        If (DouSa = False) Then
            If DispCnt >= 3 Then
                DoStart()
                DispCnt = 0
                If EndFlgX Then
                    Me.Close()
                    Exit Sub
                End If
            End If
        Else
            DispCnt = 0
        End If
        DispCnt = DispCnt + 1
    End Sub
    ''' <summary>
    ''' Resets both record files. Each of the 1000 KAZKAZ.REC records gets b1 = -1, the free marker
    ''' ShokiData looks for. Its c1 is the highest xss from 11 down to 0 whose N_HON(xss) is at
    ''' least the record number, or 11 if there is none: with N_HON(4..11) below 7 and N_HON(3) = 9,
    ''' record 7 gets c1 = 3. Every BOZBOZ.REC record gets -1 in both fields.
    ''' </summary>
    Private Sub DataClr()
        On Error Resume Next
        Dim FileNum41 As Integer = FreeFile()
        Dim SFL As String
        SFL = My.Application.Info.DirectoryPath & "\KAZKAZ.REC"
        FileClose(FileNum41)
        FileOpen(FileNum41, SFL, OpenMode.Random, OpenAccess.Default, OpenShare.Default, 20)
        Dim XCNT5 As Long
        Dim xss As Long
        For XCNT5 = 1 To 1000
            Dim rd As data2
            rd.b1 = -1
            rd.c1 = 11
            For xss = 11 To 0 Step -1
                If (XCNT5 <= N_HON(xss)) Then
                    rd.c1 = xss
                    Exit For
                End If
            Next
            FilePut(FileNum41, rd, XCNT5)
        Next
        FileClose(FileNum41)
        SFL = My.Application.Info.DirectoryPath & "\BOZBOZ.REC"
        FileClose(FileNum41)
        FileOpen(FileNum41, SFL, OpenMode.Random, OpenAccess.Default, OpenShare.Default, 20)
        For XCNT5 = 1 To 1000
            Dim rd As data2
            rd.b1 = -1
            rd.c1 = -1
            FilePut(FileNum41, rd, XCNT5)
        Next
        FileClose(FileNum41)

    End Sub


    ''' <summary>
    ''' Flashes Bck1(3..5) after a high-grade result. TMCNT4 adds the tick length in ms, and the
    ''' timer stops itself once that exceeds LastTime seconds: DINT2 = 20 and LastTime = 3 stop it
    ''' on the 16th tick, at 3200 ms. Mainroll also disables it after its own wait.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If Not FrsUse Then Exit Sub
        If NMX3 < 2 Then
            NMX3 = NMX3 + 1
        Else
            NMX3 = 0
        End If
        If Not BkGamUse Then
            If Not TrsFlg Then
                Me.BackColor = ColorTranslator.FromWin32(Bck1(NMX3 + 3))
            End If
        End If
        TMCNT4 = TMCNT4 + (10 * DINT2)
        If TMCNT4 > (1000 * LastTime) Then
            Timer4.Enabled = False
        End If
        DoEvents()

    End Sub

    ''' <summary>
    ''' Cycles the spinning background through BKGCOL while Timer2 runs; with FrsUse off, a
    ''' background image or a transparent form, the colour is left alone.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Not FrsUse Then Exit Sub
        If cik < 4 Then
            cik = cik + 1
        Else
            cik = 0
        End If
        If Not BkGamUse Then
            If Not TrsFlg Then
                Me.BackColor = ColorTranslator.FromWin32(BKGCOL(cik))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles clicks on the form itself, while child controls go through AllControl_MouseDown with
    ''' the same routing. Unlike that handler, it has no DisPlayMode check.
    ''' </summary>
    Private Sub main4_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If StpChkBrk Then
            StpChkBrk = False
            Exit Sub
        End If
        If (Not DouSa) And (e.Button = Windows.Forms.MouseButtons.Right) Then '-1 '画面クリックも兼ねる ボタン１
            hyo_mg.ShowDialog()
            Exit Sub
        End If

        If (Not DouSa) And (e.Button = Windows.Forms.MouseButtons.Left) Then '6 '画面クリックも兼ねる ボタン１
            DoStart()
            If EndFlgX Then
                Close()
            End If
            Exit Sub
        End If

        If (MsLR) And (DouSa) And (e.Button = Windows.Forms.MouseButtons.Left) Then '9 '画面クリックも兼ねる　ボタン２
            USETIME = 1201
            If CntiStp Then
                CntiChange()
            End If
            Exit Sub
        End If

        If (Not MsLR) And (DouSa) And (e.Button = Windows.Forms.MouseButtons.Right) Then '9 '画面クリックも兼ねる　ボタン２
            USETIME = 1201
            If CntiStp Then
                CntiChange()
            End If
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Flashes Bck1(0..2) during the three-candidate reach phase; Timer1_Tick disables it at the
    ''' final pick.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Not FrsUse Then Exit Sub
        If NMX3 < 2 Then
            NMX3 = NMX3 + 1
        Else
            NMX3 = 0
        End If
        If Not BkGamUse Then
            If Not TrsFlg Then
                Me.BackColor = ColorTranslator.FromWin32(Bck1(NMX3))
            End If
        End If
        DoEvents()

    End Sub

    Private Sub Trymsg_Click(sender As System.Object, e As System.EventArgs) Handles Trymsg.Click

    End Sub
End Class
