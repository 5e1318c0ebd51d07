Imports System.Threading.Thread

''' <summary>
''' This is the full-screen draw form for external data (TyuSyu 3). bmenu has just loaded the rows
''' into Oname1/Oname2/Ninum, and a drawn row number is shown as two text lines laid out as set_g3
''' previews them. A draw runs synchronously in DoStart and Mainroll, using DoEvents loops while
''' Timer1 changes the names. Input handlers and timers re-enter during a draw, guarded by DouSa.
''' </summary>
Public Class main5

    Dim BKGCOL(4) As Long
    Dim STRCOL(4) As Long
    Dim cik As Integer
    ''' <summary>
    ''' These are seconds added to the measured roll time. 1201 forces the current wait in Mainroll
    ''' to end.
    ''' </summary>
    Dim USETIME As Integer
    Dim DouSa As Boolean
    Dim MAXNM As Integer
    Dim SeedDat As Long
    Dim Retry55 As Boolean
    Dim RetryNM As Long
    Dim EndFlgX As Boolean
    Dim BozSetFlg As Boolean
    Dim NowAtMSG As String
    Dim 開始 As Long
    Dim 経過 As Long
    Dim 停止 As Long
    Dim 開始2 As Long
    Dim ReachTime As Long

    Dim NMX3 As Integer
    Dim TMint1 As Long
    Dim StpSyu As Integer
    ''' <summary>
    ''' A value of 2 asks Timer1 for the final pick, and 3 means the pick is done.
    ''' </summary>
    Dim SyoriNo As Integer
    Dim SlowSTP As Boolean
    Dim StpChs3 As Boolean
    Dim ChsCnt As Integer
    Dim UseCRSUU As Integer

    Dim PreDouSaSyu As Short
    Dim DouSaSyu As Short
    Dim BeginFlg_1 As Boolean
    Dim BeginFlg_4 As Boolean
    Dim BeginFlg_16 As Boolean
    Dim StpChkBrk As Boolean
    Dim Seed16(15) As Long
    Dim GmMODE As Integer
    ''' <summary>
    ''' These are the three reach candidates, in the order they were drawn.
    ''' </summary>
    Dim RNUM3(2) As Long
    Dim TMCNT4 As Long
    Public DispCnt As Long
    Dim GSetFL As Short
    Dim NowNO As Integer

    Private Sub main5_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SndSTP()
        ' ShowCursor changes a display counter rather than setting visibility directly, and -1
        ' increments it.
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
    Private Sub RetryHyo()
        If GSCtry Then
            If Retry55 Then
                LBR55.Visible = True
                ' In retry mode the counter and message show the slot being redrawn, MAXNM - 1.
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
    Private Sub main5_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If (e.KeyCode = System.Windows.Forms.Keys.Escape) Then
            '終了ボタン
            If Not DouSa Then
                StpChkBrk = False
                Close()
            Else
                ' While rolling, Escape only sets FcEnd, and Mainroll's wait loops see it and
                ' close the form. USETIME = 1201 ends the current wait straight away.
                StpChkBrk = False
                USETIME = 1201
                FcEnd = True
            End If
            Exit Sub
        End If
        If (DisPlayMode) Then
            Exit Sub
        End If
        ' The first press after a held result (StpChk) only releases the hold in Mainroll and does
        ' nothing else.
        If StpChkBrk Then
            StpChkBrk = False
            Exit Sub
        End If
        If (e.KeyCode = System.Windows.Forms.Keys.Back) Then
            HowToHyo()
            Exit Sub
        End If

        If (e.KeyCode = System.Windows.Forms.Keys.Enter) And (Not DouSa) Then '6 '画面クリックも兼ねる ボタン１
            DoStart()
            If EndFlgX Then
                Close()
            End If
            Exit Sub
        End If

        If (e.KeyCode = System.Windows.Forms.Keys.Tab) And (DouSa) Then '9 '画面クリックも兼ねる　ボタン２
            USETIME = 1201
            If CntiStp Then
                CntiChange()
            End If
            Exit Sub
        End If
        If (e.KeyCode = System.Windows.Forms.Keys.Space) And (Not DouSa) Then 'スペースキー
            hyo_txt.ShowDialog()
            Exit Sub
        End If

        ' Retry can be toggled only when idle, after at least one draw this session, and outside
        ' continuous-stop mode. With Retry55 set, the next draw refills slot MAXNM - 1 and MAXNM
        ' does not advance.
        If (Not DouSa) And (e.KeyCode = System.Windows.Forms.Keys.Z) And (BozSetFlg) And (Not CntiStp) Then

            If Not Retry55 Then
                Retry55 = True
            Else
                Retry55 = False
            End If
            RetryHyo()

        End If

    End Sub
    Private Sub SetAll_Click(ByVal ctrl As System.Windows.Forms.Control)
        If (ctrl.HasChildren) Then
            For Each c As System.Windows.Forms.Control In ctrl.Controls
                SetAll_Click(c)
                ' Child controls do not pass mouse presses to the form, so each one gets the
                ' shared handler; the form itself uses main5_MouseDown. This is called once from
                ' Load, and a second call would attach every handler again.
                AddHandler c.MouseDown, AddressOf AllControl_MouseDown

            Next
        End If
    End Sub
    Public Sub AllControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (DisPlayMode) Then
            Exit Sub
        End If
        If StpChkBrk Then
            StpChkBrk = False
            Exit Sub
        End If
        If (Not DouSa) And (e.Button = Windows.Forms.MouseButtons.Right) Then '-1 '画面クリックも兼ねる ボタン１
            hyo_txt.ShowDialog()
            Exit Sub
        End If

        If (Not DouSa) And (e.Button = Windows.Forms.MouseButtons.Left) Then '6 '画面クリックも兼ねる ボタン１
            DoStart()
            If EndFlgX Then
                Close()
            End If
            Exit Sub
        End If

        ' MsLR chooses which button stops the roll: left when set, right otherwise.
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
    Private Sub DataPutNM25()
        ' One record per cell at RetryNM, RetryNM + 1, and so on, each holding the row number
        ' shown in that cell. DataPutNM also keeps Predat in step, so later exclusion checks see
        ' these results without rereading the file.
        Dim CKnum As Integer
        For CKnum = 0 To UseCRSUU - 1
            Dim rr1 As Long = DataPutNM(Seed16(CKnum), RetryNM + CKnum)
        Next
    End Sub
    Private LBAX() As Label = New Label(15) {}
    Private LBBX() As Label = New Label(15) {}
    ''' <summary>
    ''' The two lines of row NM: line 1 is Oname1, line 2 is Oname2.
    ''' </summary>
    Private Sub RowHyo(ByVal NM As Long)
        LB1.Text = Oname1(NM)
        LB2.Text = Oname2(NM)
        LinesFit()
    End Sub
    ''' <summary>
    ''' Mono draws nothing of a line taller than its label, and a label's PreferredHeight depends
    ''' on its text (Latin and Japanese measure differently), so each line keeps at least the
    ''' height of the text it now shows, and FHet1/FHet2 as set in set_g3 at the least.
    ''' </summary>
    Private Sub LinesFit()
        LB1.Height = Math.Max(FHet1, LB1.PreferredHeight)
        LB2.Height = Math.Max(FHet2, LB2.PreferredHeight)
    End Sub
    Private Sub RowHyo25(ByVal i As Integer, ByVal NM As Long)
        LBAX(i).Text = Oname1(NM)
        LBBX(i).Text = Oname2(NM)
    End Sub
    Private Sub TxtColor(ByVal col As Long)
        Dim i As Short
        LB1.ForeColor = ColorTranslator.FromWin32(col)
        LB2.ForeColor = ColorTranslator.FromWin32(col)
        For i = 0 To 15
            LBAX(i).ForeColor = ColorTranslator.FromWin32(col)
            LBBX(i).ForeColor = ColorTranslator.FromWin32(col)
        Next
    End Sub
    ''' <summary>
    ''' A fixed row (Ninum 1..12, listed by the loaders in NiATS) belongs to tier №Ninum, which is
    ''' Jundat + 1 of a slot. This returns the first row listed for the tier of slot NM that is not
    ''' drawn yet, either earlier (Predat(1 .. MAXNM - 1)) or in this batch (X22(0 .. cnt - 1)),
    ''' and 0 when there is none.
    ''' </summary>
    Private Function NiniRow(ByVal NM As Long, ByVal X22() As Long, ByVal cnt As Integer) As Long
        Dim tno As Integer = Jundat(NM) + 1
        Dim k As Integer, j As Integer
        Dim rw As Long
        NiniRow = 0
        For k = 1 To NiAT(tno)
            rw = NiATS(tno, k)
            If rw >= 1 And rw <= USENM Then
                For j = 1 To MAXNM - 1
                    If (rw = Predat(j)) Then GoTo NiniNext
                Next
                For j = 0 To cnt - 1
                    If (rw = X22(j)) Then GoTo NiniNext
                Next
                NiniRow = rw
                Exit Function
            End If
NiniNext:
        Next
    End Function
    ''' <summary>
    ''' True when row USER_NUM may not be the final pick for slot NM: an earlier draw (with
    ''' HyoHow), a bonus draw, or a row fixed to another tier.
    ''' </summary>
    Private Function RowNG(ByVal USER_NUM As Long, ByVal NM As Long) As Boolean
        Dim FPNNX1 As Integer
        RowNG = True
        If (HyoHow) Then
            For FPNNX1 = 1 To MAXNM - 1
                If (USER_NUM = Predat(FPNNX1)) Then Exit Function
            Next
        End If
        For FPNNX1 = 1 To BozMaxNm
            If (USER_NUM = BozDat(FPNNX1)) Then Exit Function
        Next
        For FPNNX1 = 1 To NiniSousuu
            If (USER_NUM = NiniKazu(FPNNX1)) And (Ninum(USER_NUM) <> Jundat(NM) + 1) Then Exit Function
        Next
        RowNG = False
    End Function
    Private Sub RANDOM_CR()
        Dim USER_NUM As Long
        Dim FPNNX1 As Integer
        ' In reach mode the first three rows drawn after StpChs3 was set become RNUM3(0..2). From
        ' the fourth tick on, one of those three is shown at random each tick.
        If (StpChs3) And (ChsCnt >= 3) Then
            Dim pp As Short = CShort(Int(3 * Rnd()))
            RowHyo(RNUM3(pp))
        Else
            Dim kkk3 As Long = 0
            ' Rnd() is in [0, 1), so this gives 1 to USENM. For example, USENM = 50 and Rnd =
            ' 0.999 give Int(50.95) = 50.
            USER_NUM = CLng(Int(USENM * Rnd() + 1))

            ' HyoHow keeps earlier results in Predat(1 .. MAXNM - 1) off the roll.
            If (HyoHow) Then
ChkCR3:
                For FPNNX1 = 1 To MAXNM - 1
                    If (USER_NUM = Predat(FPNNX1)) Then GoTo ChkCR4
                Next

                GoTo ChkCR5
ChkCR4:
                kkk3 = kkk3 + 1
                ' After a million rejected rows the settings are treated as impossible, and End
                ' terminates the program immediately.
                If kkk3 > 1000000 Then
                    FPNNX1 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                    End
                End If
                USER_NUM = CLng(Int(USENM * Rnd() + 1))
                GoTo ChkCR3

            End If
ChkCR5:
            SeedDat = USER_NUM
            RowHyo(USER_NUM)

            ' In continuous-stop mode the first row drawn ends the roll at once, and it is not
            ' kept as a reach candidate.
            If (CntiStp) Then
                USETIME = 1201
                Exit Sub
            End If
            If (StpChs3) And (ChsCnt <= 2) Then
                RNUM3(ChsCnt) = USER_NUM
                ChsCnt = ChsCnt + 1
            End If
        End If

    End Sub

    Private Sub RANDOM_CRRST()
        Dim USER_NUM As Long
        Dim FPNNX1 As Integer
        Dim kkk3 As Long = 0
        Dim j As Short = 0
        Dim X22(0) As Long

        ' A fixed row of the tier being drawn comes first, before any reach candidate.
        USER_NUM = NiniRow(RetryNM, X22, 0)
        If USER_NUM > 0 Then GoTo CHECK_RNUM4

        ' In reach mode the candidates are tried in order: RNUM3(0), then (1), then (2). The first
        ' one that passes every exclusion is the result. Only after all three fail is a fresh
        ' random row drawn.
        If (StpChs3) And (ChsCnt >= 1) Then
            For j = 0 To ChsCnt - 1
                USER_NUM = RNUM3(j)
                If Not RowNG(USER_NUM, RetryNM) Then GoTo CHECK_RNUM4
            Next
        End If
        ' For a plain roll the final result is a new random row, not the one last shown by the
        ' animation.
        USER_NUM = CLng(Int(USENM * Rnd() + 1))
        Do While RowNG(USER_NUM, RetryNM)
            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX1 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            USER_NUM = CLng(Int(USENM * Rnd() + 1))
        Loop
CHECK_RNUM4:
        SeedDat = USER_NUM
        RowHyo(USER_NUM)

        If CntiStp Then
            USETIME = 1201
            Exit Sub
        End If

    End Sub
    Private Sub RANDOM_CR25RST()
        Dim FPNNX1 As Integer
        Dim FPNNX2 As Integer
        Dim X22(15) As Long
        Dim kkk3 As Long = 0
        Dim USER_NUM As Long

        For FPNNX1 = 0 To UseCRSUU - 1

            ' Every cell of a batch is the same tier, so its fixed rows fill the first cells.
            USER_NUM = NiniRow(RetryNM + FPNNX1, X22, FPNNX1)
            If USER_NUM > 0 Then GoTo FPNNX113

            USER_NUM = CLng(Int(USENM * Rnd() + 1))

FPNNX111:
            If RowNG(USER_NUM, RetryNM + FPNNX1) Then GoTo FPNNX112

            '一度出たもの
            For FPNNX2 = 0 To FPNNX1 - 1
                If (USER_NUM = X22(FPNNX2)) Then GoTo FPNNX112
            Next

            GoTo FPNNX113

FPNNX112:
            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX2 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            USER_NUM = CLng(Int(USENM * Rnd() + 1))
            GoTo FPNNX111

FPNNX113:
            X22(FPNNX1) = USER_NUM
            RowHyo25(FPNNX1, USER_NUM)
            ' Seed16 keeps the results for DataPutNM25, one per cell in cell order.
            Seed16(FPNNX1) = USER_NUM
        Next

    End Sub
    Private Sub RANDOM_CR25()
        Dim FPNNX1 As Short
        Dim FPNNX2 As Integer
        Dim X22(15) As Long
        Dim kkk3 As Long = 0
        Dim USER_NUM As Long

        ' The animation only avoids earlier results (with HyoHow) and repeats within this frame.
        ' The final pick in RANDOM_CR25RST applies the fixed rows too.
        For FPNNX1 = 0 To UseCRSUU - 1

            USER_NUM = CLng(Int(USENM * Rnd() + 1))

FPNNX111:
            If (HyoHow) Then
                For FPNNX2 = 1 To MAXNM - 1
                    If (USER_NUM = Predat(FPNNX2)) Then GoTo FPNNX112
                Next
            End If

            '一度出たもの
            For FPNNX2 = 0 To FPNNX1 - 1
                If (USER_NUM = X22(FPNNX2)) Then GoTo FPNNX112
            Next

            GoTo FPNNX113

FPNNX112:
            kkk3 = kkk3 + 1
            If kkk3 > 1000000 Then
                FPNNX2 = MsgBox("絞込みできません！" & vbCrLf & "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー")
                End
            End If
            USER_NUM = CLng(Int(USENM * Rnd() + 1))
            GoTo FPNNX111

FPNNX113:
            X22(FPNNX1) = USER_NUM
            RowHyo25(FPNNX1, USER_NUM)
        Next

    End Sub

    Private Sub DoStart()

        Do
            ' While the opening background is shown (GSetFL = 12, set in GAMEN_SET), a start press
            ' only swaps in the draw background. The roll starts on a later press.
            If (GSetFL = 12) Then
                BackGamSet()
            Else
                If Retry55 Then
                    RetryNM = MAXNM - 1
                Else
                    RetryNM = MAXNM
                End If

                ' RetryNM is the slot this press would fill. A value above ATA_KAZU means every
                ' draw is used. Answering No leaves the form open and draws nothing.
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
                ' Rnd is reseeded from the system timer for every draw.
                Randomize()
                StpSyu = 0
                ' This applies only when the tier of this slot is below ReachNo. Kakatpritu is the
                ' percent chance of the slow stop (1), and the rest get the three-candidate reach
                ' (2).
                If (NowAtari(RetryNM) < ReachNo) Then
                    If (100 * Rnd() < Kakatpritu) Then
                        StpSyu = 1
                    Else
                        StpSyu = 2
                    End If
                End If
                ' Reach effects are for single-row draws only.
                If DouSaSyu <> 1 Then
                    StpSyu = 0
                    SlowSTP = False
                    StpChs3 = False
                    ChsCnt = 0
                End If

                TMint1 = HyoInt * 10

                Timer1.Interval = HyoInt * 10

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

                ' DouSa stays True until the end of Mainroll. The input handlers use it to tell a
                ' start press from a stop press.
                DouSa = True
                GmMODE = 1
                Timer1.Enabled = True
                Timer2.Enabled = True
                開始 = timeGetTime()
                SndGO(0)
                USETIME = 0
                If K_CK1 Then
                    ST_HYO.Visible = False
                End If

                If (MsHyo) And (IcnUse) Then
                    Me.Cursor = New System.Windows.Forms.Cursor(IO.Path.Combine(My.Application.Info.DirectoryPath, "stop.ico"))

                End If
                FcEnd = False
                Mainroll()
                ' MAXNM has already advanced, so this compares the slot just drawn with the next
                ' one. Continuous-stop mode keeps drawing without a press while they share the
                ' same Jundat value.
                If CntiStp And (Not FcEnd) Then
                    If (MAXNM >= 2) And (MAXNM <= ATA_KAZU) And (Jundat(MAXNM) = Jundat(MAXNM - 1)) Then
                        Continue Do
                    End If
                End If

            End If
            Exit Do
        Loop

    End Sub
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
            ' DoEvents lets the key, mouse and timer handlers run inside this loop. DouSa = True
            ' is what keeps them from starting another draw.
            Application.DoEvents()
            If FcEnd Then
                Me.Close()
                Exit Sub
            End If
        Loop
        ' StpSyu is chosen in DoStart. A value of 1 slows Timer1 down tick by tick. A value of 2
        ' switches to the three-candidate reach, with Timer3 flashing the background and the
        ' lines. USETIME is 0 again here, so a stop press can also cut the reach short.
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
                Timer2.Enabled = False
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
                Application.DoEvents()
                If FcEnd Then
                    Me.Close()
                    Exit Sub
                End If
            Loop

        End If
        ' This hands the final pick to Timer1. The next tick sees 2, stops the roll timers, draws
        ' the result and sets 3. The wait below therefore depends on Timer1 still being enabled.
        SyoriNo = 2
        Do
            Call Sleep(10)
            Application.DoEvents()
            If SyoriNo = 3 Then
                Exit Do
            End If
        Loop
        NowNO = NowAtari(RetryNM)

        ' The row shown is the row recorded.
        If DouSaSyu > 1 Then
            DataPutNM25()
        Else
            Application.DoEvents()
            Me.Refresh()
            ' A retry's replaced draw goes to BOZBOZ.REC, and is excluded from later draws.
            If Retry55 Then BozMaxNm = DataPutBoz(Predat(RetryNM), NowAtari(RetryNM))
            Dim rr1 As Long = DataPutNM(SeedDat, RetryNM)
        End If

        ' A retry redraws slot MAXNM - 1 and keeps MAXNM; otherwise MAXNM moves past the slots
        ' just filled.
        MAXNM = RetryNM + UseCRSUU
        Retry55 = False
        LBR55.Visible = False
        If Not TrsFlg Then
            Me.BackColor = ColorTranslator.FromWin32(GSC2)
        End If
        TxtColor(GSC1)
        SndGO(1)
        If MsHyo Then
            Me.Cursor = System.Windows.Forms.Cursors.No
        End If
        ' NowNO below AtaSlv1, AtaSlv2 or AtaSlv3 picks sound 3, 4 or 5, checked in that order.
        If NowNO < AtaSlv1 Then
            SndGO(3)
        ElseIf (NowNO < AtaSlv2) Then
            SndGO(4)
        ElseIf (NowNO < AtaSlv3) Then
            SndGO(5)
        Else
        End If

        ' Below Stpfrs the background and the lines flash for LastTime seconds, except in
        ' continuous-stop mode.
        If (NowNO < Stpfrs) And (Not CntiStp) Then
            TMCNT4 = 0
            Timer4.Enabled = True
            Dim mvg As Boolean = TMwaitMM(1000 * LastTime)
            Timer4.Enabled = False
        End If

        If Not TrsFlg Then
            Me.BackColor = ColorTranslator.FromWin32(GSC2)
        End If
        TxtColor(GSC1)
        LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
        LBZ.ForeColor = ColorTranslator.FromWin32(GSC1)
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


        ' The result is held until a press clears StpChkBrk. This is skipped in display and
        ' continuous-stop modes.
        If (StpChk) And (Not DisPlayMode) And (Not CntiStp) Then
            StpChkBrk = True
            If Not TrsFlg Then
                Me.BackColor = ColorTranslator.FromWin32(GSC4)
            End If
            LBY.ForeColor = ColorTranslator.FromWin32(GSC3)
            LBZ.ForeColor = ColorTranslator.FromWin32(GSC3)
            ST_HYO.ForeColor = ColorTranslator.FromWin32(GSC3)
            TxtColor(GSC3)

            If (MsHyo) And (IcnUse) Then
                Me.Cursor = New System.Windows.Forms.Cursor(IO.Path.Combine(My.Application.Info.DirectoryPath, "next.ico"))

            End If
            If (MsHyo) And (Not IcnUse) Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If

            ' The caption names the tier just drawn.
            If K_CK1 Then
                ST_HYO.Visible = True
                NowAtMSG = K_NAM(Jundat(RetryNM))
                ST_HYO.Text = NowAtMSG
            End If

            Do
                Call Sleep(10)
                Application.DoEvents()
                If Not StpChkBrk Then
                    Exit Do
                End If
                If (FcEnd) Then
                    Me.Close()
                    Exit Sub
                End If
            Loop

        End If
        If (BkGamUse) And (MAXNM <= ATA_KAZU) Then
            Dim rt As Long = BackGamSet_Rzt(MAXNM)
        End If

        ' In display mode, once every slot is used, the record files are cleared and counting
        ' restarts at 1 so the demo keeps running.
        If (MAXNM > ATA_KAZU) And (DisPlayMode) Then
            FileInit()
            FileInit_BOZ()
            MAXNM = 1
        End If
        If Not TrsFlg Then
            Me.BackColor = ColorTranslator.FromWin32(GSC2)
        End If
        LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
        LBZ.ForeColor = ColorTranslator.FromWin32(GSC1)
        ST_HYO.ForeColor = ColorTranslator.FromWin32(GSC1)
        TxtColor(GSC1)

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
            Me.Cursor = New System.Windows.Forms.Cursor(IO.Path.Combine(My.Application.Info.DirectoryPath, "go.ico"))
        End If

        If (MsHyo) And (Not IcnUse) Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        ' The layout and UseCRSUU for the next draw come from GamJunB(MAXNM), after MAXNM has
        ' advanced. With StartAst (初期化) the lines go back to StartMOJI1/2 here.
        DouSaGam_SET()
        DouSa = False
        BozSetFlg = True
    End Sub
    Private Sub BackGamSet()
        ' With DsaGamFl, background 13 is used for every draw. Otherwise the image follows Jundat
        ' of the current slot.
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
    ''' The background for slot NM is set only when it changes. GSetFL = -1 means no background
    ''' image.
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
    Private Sub KaiSuuHyo_M()
        Dim BozNM As Integer
        Dim K99 As Integer
        Dim JNDT As Short = DouSaSyu - 1
        UseCRSUU = 1
        For K99 = 1 To JNDT
            ' Draw ATA_KAZU is the last one a batch can take in.
            If MAXNM + K99 > ATA_KAZU Then
                Exit For
            End If
            ' This counts how many consecutive draws from MAXNM share the same Jundat value, up to
            ' DouSaSyu cells. For example, DouSaSyu = 4 and Jundat(5..8) = 2, 2, 2, 3 give
            ' UseCRSUU = 3, BozNM = 7, the label "5～7回目", and cell 3 hidden.
            If Jundat(MAXNM) = Jundat(MAXNM + K99) Then
                BozNM = MAXNM + K99
                UseCRSUU = 1 + K99
            Else
                Exit For
            End If
        Next
        For K99 = 0 To DouSaSyu - 1
            LBAX(K99).Visible = (K99 < UseCRSUU)
            LBBX(K99).Visible = (K99 < UseCRSUU) And (RcsvRetu >= 2)
        Next
        ' BozNM stays 0 when only one cell is used, and the label then shows MAXNM on both sides.
        If BozNM = 0 Then BozNM = MAXNM
        If GSCtry Then
            LBY.Text = Format(MAXNM, "####") & "～" & Format(BozNM, "####") & "回目"
            LBY.Left = Me.Width - LBY.Width - 2
        End If

    End Sub
    ''' <summary>
    ''' The single layout is set_g3's preview: line 1 at FitcY1, height FHet1, size Fsize1,
    ''' aligned by Fitch1; line 2 likewise, shown only when RcsvRetu >= 2.
    ''' </summary>
    Private Sub GAMEN_SET1()
        On Error GoTo GAMEN_SET_E1
        Dim i As Short
        Dim FST As FontStyle = FontStyle.Regular
        If GSCFontBold Then FST = FontStyle.Bold
        For i = 0 To 15
            LBAX(i).Visible = False
            LBBX(i).Visible = False
        Next i

        LB1.Font = New System.Drawing.Font(GSCFontName, Fsize1, FST)
        LB1.Left = 20
        LB1.Width = Me.Width - 40
        LB1.Top = FitcY1
        LB1.TextAlign = TxtAlign(Fitch1)
        LB1.Visible = True

        LB2.Font = New System.Drawing.Font(GSCFontName, Fsize2, FST)
        LB2.Left = 20
        LB2.Width = Me.Width - 40
        LB2.Top = FitcY2
        LB2.TextAlign = TxtAlign(Fitch2)
        LB2.Visible = (RcsvRetu >= 2)

        ' 初期化 (StartAst) puts the idle text back after each draw. In continuous-stop mode the
        ' last result stays between draws. BeginFlg_1 is True when coming from another layout, so
        ' the idle text is shown then in any case.
        If ((StartAst And Not CntiStp) Or BeginFlg_1) Then
            LB1.Text = StartMOJI1
            LB2.Text = StartMOJI2
        End If
        LinesFit()
        BeginFlg_1 = False
        BeginFlg_4 = True
        BeginFlg_16 = True

        Exit Sub
GAMEN_SET_E1:
        Dim sts As Short = MsgBox("画面の設定ができませんでした！(SET1)" & vbCrLf & "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical, Nothing)

    End Sub
    Private Function TxtAlign(ByVal fit As Short) As ContentAlignment
        Select Case fit
            Case 0
                Return ContentAlignment.MiddleLeft
            Case 2
                Return ContentAlignment.MiddleRight
            Case Else
                Return ContentAlignment.MiddleCenter
        End Select
    End Function
    ''' <summary>
    ''' Lays out N x N cells (N = 2 or 4) over GamSize percent of the form, centred as main4's
    ''' pictures. Each cell holds the two lines at 1 / N of their sizes: line 1 in the top half,
    ''' line 2 in the bottom half (line 1 fills the cell when RcsvRetu is 1).
    ''' </summary>
    Private Sub GAMEN_SETN(ByVal N As Short, ByVal BeginFlg As Boolean)
        Dim i As Short
        Dim FST As FontStyle = FontStyle.Regular
        If GSCFontBold Then FST = FontStyle.Bold
        LB1.Visible = False
        LB2.Visible = False
        For i = N * N To 15
            LBAX(i).Visible = False
            LBBX(i).Visible = False
        Next i

        Dim X0 As Integer = Int(0.5 * (100 - GamSize) * Me.Width / 100)
        Dim Y0 As Integer = Int(0.5 * (100 - GamSize) * Me.Height / 100)
        Dim CW As Integer = Int(GamSize * Me.Width / 100 / N)
        Dim CH As Integer = Int(GamSize * Me.Height / 100 / N)
        Dim FS1 As Single = Fsize1 / N
        Dim FS2 As Single = Fsize2 / N
        If FS1 < 1 Then FS1 = 1
        If FS2 < 1 Then FS2 = 1
        Dim H1 As Integer = CH
        If RcsvRetu >= 2 Then H1 = Int(CH / 2)

        For i = 0 To N * N - 1
            LBAX(i).Left = X0 + (i Mod N) * CW
            LBAX(i).Top = Y0 + (i \ N) * CH
            LBAX(i).Width = CW
            LBAX(i).Height = H1
            LBAX(i).Font = New System.Drawing.Font(GSCFontName, FS1, FST)
            LBAX(i).TextAlign = TxtAlign(Fitch1)
            LBAX(i).Visible = True

            LBBX(i).Left = LBAX(i).Left
            LBBX(i).Top = LBAX(i).Top + H1
            LBBX(i).Width = CW
            LBBX(i).Height = CH - H1
            LBBX(i).Font = New System.Drawing.Font(GSCFontName, FS2, FST)
            LBBX(i).TextAlign = TxtAlign(Fitch2)
            LBBX(i).Visible = (RcsvRetu >= 2)

            If ((StartAst And Not CntiStp) Or BeginFlg) Then
                LBAX(i).Text = StartMOJI1
                LBBX(i).Text = StartMOJI2
            End If
        Next

    End Sub
    Private Sub GAMEN_SET4()
        On Error GoTo GAMEN_SET_E4

        GAMEN_SETN(2, BeginFlg_4)
        BeginFlg_1 = True
        BeginFlg_4 = False
        BeginFlg_16 = True

        Exit Sub
GAMEN_SET_E4:
        Dim sts As Short = MsgBox("画面の設定ができませんでした！(SET5)" & vbCrLf & "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical, Nothing)
    End Sub
    Private Sub GAMEN_SET16()
        On Error GoTo GAMEN_SET_E16

        GAMEN_SETN(4, BeginFlg_16)
        BeginFlg_1 = True
        BeginFlg_4 = True
        BeginFlg_16 = False

        Exit Sub

GAMEN_SET_E16:
        Dim sts As Short = MsgBox("画面の設定ができませんでした！(SET16)" & vbCrLf & "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical, Nothing)

    End Sub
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
            Me.Left = CInt((Gam_W - Me.Width) / 2)
            Me.Top = CInt((Gam_H - Me.Height) / 2)
        End If
        MyBase.BackColor = ColorTranslator.FromWin32(GSC2)
        TxtColor(GSC1)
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
        ' The trial notices use main1's size, so that they cover as little of the two lines as
        ' they can.
        FontSz = Int(Me.Height / 30)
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

        If (TrsFlg) Then
            ' The background colour becomes see-through, and the background image setup below is
            ' skipped. Load has already turned BkGamUse off in this mode.
            Me.TransparencyKey = ColorTranslator.FromWin32(GSC2)
            Exit Sub
        End If

        If (BkGamUse) Then
            Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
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

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' This runs once per draw, on the first tick after Mainroll sets SyoriNo = 2. Setting 3
        ' releases Mainroll's wait loop.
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

        If (SlowSTP) Then
            ' Each tick lengthens the interval by SlowAdd * 10 ms. With HyoInt = 5 and SlowAdd = 2
            ' the ticks come at 50, 70, 90, 110 ms.
            TMint1 = TMint1 + SlowAdd * 10
            Timer1.Interval = TMint1
        End If
    End Sub

    Private Sub main5_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.DoubleBuffered = True
        DataRead()
        If TopHyo Then
            Me.TopMost = True
        End If

        Dim OOK8 As Short
        ' bmenu has just loaded the rows; the draw range is 1 to K_TC2 of them.
        USENM = K_TC2
        Dim TTP1 As String, LLK As Short
        Dim sts As Long = ShowCursor(-1)
        If (MsHyo = False) Then
            sts = ShowCursor(0)
        End If
        StpChkBrk = False
        For LLK = 0 To 15
            ' LBA1 to LBA16 (line 1) and LBB1 to LBB16 (line 2) are the batch cells, stored in
            ' LBAX(0) to LBAX(15) and LBBX(0) to LBBX(15).
            TTP1 = "LBA" & LLK + 1
            LBAX(CInt(LLK)) = DirectCast(Me.Controls.Item(TTP1), System.Windows.Forms.Label)
            TTP1 = "LBB" & LLK + 1
            LBBX(CInt(LLK)) = DirectCast(Me.Controls.Item(TTP1), System.Windows.Forms.Label)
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
        ' DataGetNM sets MAXNM and loads Predat, which GAMEN_SET, DouSaGam_SET and the exclusion
        ' checks read, so it must run first.
        MAXNM = DataGetNM()
        BozMaxNm = DataGetBoz() - 1
        GmMODE = 0
        If (TrsFlg) Then
            BkGamUse = False
        End If
        GAMEN_SET()
        ' The first layout shows the idle text StartMOJI1/2 whatever StartAst says.
        BeginFlg_1 = True
        BeginFlg_4 = True
        BeginFlg_16 = True
        DouSaGam_SET()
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
            Me.Cursor = New System.Windows.Forms.Cursor(IO.Path.Combine(My.Application.Info.DirectoryPath, "go.ico"))
        End If
        DouSa = False
        SetAll_Click(Me)
        If DisPlayMode Then
            Dim sts01 As Long = MsgBox("ディスプレイモードで実行します！" & vbCrLf & "(自動実行)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            DispTM.Enabled = True
        Else
            DispTM.Enabled = False
        End If

    End Sub

    Private Sub DispTM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DispTM.Tick
        If (DouSa = False) Then
            If DispCnt >= 3 Then
                ' DoStart returns only after the whole draw. DispTM ticks during it take the Else
                ' branch through DoEvents. With the 1000 ms interval, the next demo draw starts
                ' about 3 seconds after the previous one ends.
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

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If Not FrsUse Then Exit Sub
        If NMX3 < 2 Then
            NMX3 = NMX3 + 1
        Else
            NMX3 = 0
        End If
        If Not BkGamUse Then
            If Not TrsFlg Then
                ' NMX3 runs 0, 1, 2, so this uses Bck1(3) to Bck1(5) and Fck1(3) to Fck1(5), while
                ' Timer3 uses 0 to 2.
                Me.BackColor = ColorTranslator.FromWin32(Bck1(NMX3 + 3))
            End If
        End If
        TxtColor(Fck1(NMX3 + 3))
        TMCNT4 = TMCNT4 + (10 * DINT2)
        ' Timer4 adds its own interval (DINT2 * 10 ms) each tick and turns itself off after
        ' LastTime seconds. For example, DINT2 = 10 and LastTime = 3 stop it on the 31st tick, at
        ' 3100 ms.
        If TMCNT4 > (1000 * LastTime) Then
            Timer4.Enabled = False
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Not FrsUse Then Exit Sub
        ' cik runs 0 to 4, matching the five colours copied into BKGCOL and STRCOL in Load.
        If cik < 4 Then
            cik = cik + 1
        Else
            cik = 0
        End If
        TxtColor(STRCOL(cik))
        If Not BkGamUse Then
            If Not TrsFlg Then
                Me.BackColor = ColorTranslator.FromWin32(BKGCOL(cik))
            End If
        End If

    End Sub

    Private Sub main5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        AllControl_MouseDown(sender, e)
    End Sub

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
        TxtColor(Fck1(NMX3))

    End Sub

End Class
