' Runs a number draw of up to 75 rounds. A start from a mouse click, a key or the display-mode
' timer enters DoStart, which turns on Timer1 to reroll the shown number and Timer3 to flash
' colours, then blocks in MainRoll's polling loop. MainRoll and Timer1 hand off through SyoriNO,
' and a manual stop only sets USETIME to 1201 so that the elapsed seconds jump past the stop time.
' The loops call Application.DoEvents, so the mouse, key and timer handlers run re-entrantly
' during a draw and share the flags DouSa, StpChkBrk and FcEnd. Each result, held in SeedDat, is
' stored with DataPutNM, and MAXNM then moves on by one.
Imports System.Math

Public Class main1

    ''' <summary>
    ''' Five Win32 colour values each, copied in main1_Load from BKX and SCX; Timer3 steps through
    ''' them by cik for the background and the number colour.
    ''' </summary>
    Dim BKGCOL(4) As Long, STRCOL(4) As Long
    ''' <summary>
    ''' Index into BKGCOL and STRCOL; Timer3 moves it 1, 2, 3, 4, 0 and round again.
    ''' </summary>
    Dim cik As Integer
    Dim NM1(2) As Integer
    Dim NM2(2) As Integer
    ''' <summary>
    ''' True from DoStart until MainRoll ends; decides whether a click or key starts a draw or stops
    ''' the running one.
    ''' </summary>
    Dim DouSa As Boolean
    Dim STOPMOUSE As Boolean
    Dim STOPAUTO As Boolean
    ''' <summary>
    ''' Seconds added to the measured roll time; DoStart zeroes it, and a manual stop, Escape or
    ''' continuous mode sets 1201 to end the roll at once.
    ''' </summary>
    Dim USETIME As Integer
    Dim GOSOUND, STSOUND As String
    ''' <summary>
    ''' Number of the next draw, counted from 1; read from DataGetNM and raised after each draw.
    ''' Above 75 no draw starts, and Predat(1) to Predat(MAXNM-1) are checked as values already
    ''' drawn.
    ''' </summary>
    Dim MAXNM As Integer
    Dim SEIFLG As Boolean
    ''' <summary>
    ''' Last value RANDOM_CR put in LBX; MainRoll stores it as the draw's result.
    ''' </summary>
    Dim SeedDat As Integer
    Dim FONTFL As Integer
    Dim fntsze As Integer
    ''' <summary>
    ''' 開始 and 停止 hold timeGetTime readings in milliseconds, and 経過 holds the elapsed seconds that
    ''' MainRoll works out from them.
    ''' </summary>
    Dim 停止 As Long, 経過 As Long, 開始 As Long, 開始2 As Long

    ''' <summary>
    ''' True while MainRoll waits after a draw; the next click or key only clears it, which ends
    ''' that wait.
    ''' </summary>
    Dim StpChkBrk As Boolean
    Dim GamHW As Single
    ''' <summary>
    ''' GFSize, LBW5 and LBH5 come from GAMEN_INIT's font fitting and size LBX in GAMEN_SET.
    ''' </summary>
    Dim GFSize As Integer
    Dim LBW5 As Integer
    Dim LBH5 As Integer
    ''' <summary>
    ''' Counts DispTM ticks while idle in display mode.
    ''' </summary>
    Dim DispCnt As Long
    ''' <summary>
    ''' Roll state shared with Timer1: 1 rolling, 2 stop time reached, 3 stopped.
    ''' </summary>
    Dim SyoriNO As Short

    Dim ret5 As Long, retb5 As Long


    ''' <summary>
    ''' クリック設定
    ''' </summary>
    ''' <param name="ctrl"></param>
    ''' <remarks></remarks>
    Private Sub SetAll_Click(ByVal ctrl As Control)

        ' Handlers go on every descendant control but not on ctrl itself. Each call adds another
        ' set, so this runs once, from main1_Load.
        If ctrl.HasChildren Then
            For Each subCtrl As Control In ctrl.Controls
                SetAll_Click(subCtrl)
                AddHandler subCtrl.MouseDown, AddressOf AllControl_MouseDown
            Next
        End If

    End Sub

    ''' <summary>
    ''' FORM上マウスボタン処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub AllControl_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim i As Long

        ' In display mode DispTM drives the draws and clicks are ignored.
        If DisPlayMode = True Then Exit Sub

        '<--Auto
        If StpChkBrk = True Then
            ' A click during MainRoll's post-draw wait does nothing but release that wait.
            StpChkBrk = False
            Exit Sub
        End If
        '-->

        If DouSa = False And e.Button = Windows.Forms.MouseButtons.Right Then
            hyo_kazu.ShowDialog() : Exit Sub
        End If

        If DouSa = False And e.Button = Windows.Forms.MouseButtons.Left Then
            ' DoStart returns only after the whole draw. Clicks made meanwhile come back into this
            ' handler through MainRoll's DoEvents, with DouSa True.
            DoStart() : Exit Sub
        End If

        ' MsLR picks the stop button: True stops on left, False on right. With 1201 the next pass
        ' of MainRoll's loop sees at least 1201 elapsed seconds.
        If MsLR = True And DouSa = True And e.Button = Windows.Forms.MouseButtons.Left Then
            USETIME = 1201
            If CntiStp = True Then CntiChange()   '<--CntiStp
            Exit Sub
        End If

        If MsLR = False And DouSa = True And e.Button = Windows.Forms.MouseButtons.Right Then
            USETIME = 1201
            If CntiStp = True Then CntiChange()   '<--CntiStp
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' 説明(抽選表アクション説明)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub HowToHyo()
        Dim msg As String
        Dim s(5) As String, i As Long
        ' The stop line below follows MsLR, the same choice AllControl_MouseDown makes.
        s(0) = "停止中のマウス左／ＥＮＴＥＲ（スタート）" : s(1) = "停止中のマウス右／ＳＰＡＣＥ（これまで出た数）"
        If MsLR = True Then s(2) = "動作中のマウス左／ＴＡＢ（手動停止）"
        If MsLR = False Then s(2) = "動作中のマウス右／ＴＡＢ（手動停止）"
        s(3) = "ＥＳＣ（終了）"
        msg = s(0) + vbCrLf + s(1) + vbCrLf + s(2) + vbCrLf + s(3)
        i = MsgBox(msg, MsgBoxStyle.Information, "キー説明")

    End Sub

    ''' <summary>
    ''' データチェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataChk()

        Dim waku As Long
        Dim ima1 As Integer
        Dim wx1 As Integer
        Dim w10 As Long
        Dim i As Long

        ' Picks from 1 to USENM, always skipping values in Predat(1) to Predat(MAXNM-1), and shows
        ' the first free one in LBX without setting SeedDat. After 1,000,000 rerolls it shows an
        ' error and End stops the program.
        waku = 0
        While (1 = 1)
            w10 = False
            ima1 = Int(USENM * Rnd() + 1)
            For i = 1 To MAXNM - 1
                If ima1 = Predat(i) Then w10 = True : Exit For
            Next i
            If w10 = False Then Exit While
            waku = waku + 1
            If waku > 1000000 Then
                wx1 = MsgBox("絞込みできません！" + vbCrLf + "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー") : End
            End If
        End While
        Me.LBX.Text = ima1

    End Sub

    ''' <summary>
    ''' 乱数発生
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RANDOM_CR()

        Dim waku As Long
        Dim i As Integer
        Dim Amari As Integer
        Dim ima1 As Integer
        Dim wx1 As Long
        Dim s1 As Integer, s2 As String
        Dim w10 As Boolean

        waku = 0
        ' Gives 1 to USENM; with USENM 75 and Rnd 0.5, Int(38.5) = 38.
        ima1 = Int(USENM * Rnd() + 1)
        ' Only with HyoHow are earlier draws excluded. With MAXNM 1 the For loop has no passes, so
        ' the first value is taken.
        If HyoHow = True Then
            '--------------------※枠内判定使用時----------------------------------
            While (1 = 1)
                w10 = False
                For i = 1 To MAXNM - 1
                    If ima1 = Predat(i) Then w10 = True : Exit For
                Next i
                If w10 = False Then Exit While
                waku = waku + 1
                ' When every value is already drawn, no reroll can succeed; End ends the whole
                ' program, not just this form.
                If waku > 1000000 Then
                    wx1 = MsgBox("絞込みできません！" + vbCrLf + "当たり本数を減らしてください！", MsgBoxStyle.Exclamation, "設定エラー") : End
                End If
                ima1 = Int(USENM * Rnd() + 1)
            End While
            '--------------------※枠内判定使用時----------------------------------
        End If
        '>>>>>
        s1 = Len(Str(ima1))
        ' Str puts a leading space before a positive number, and Trim removes it.
        s2 = Trim(Str(ima1))
        Me.LBX.Text = s2
        SeedDat = ima1
        ' In continuous mode every tick ends the roll as a manual stop would.
        If CntiStp = True Then USETIME = 1201     '<--CntiStp

    End Sub

    ''' <summary>
    ''' 開始
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoStart()

        Do
            Dim rst5 As Integer
            ' After the 75th draw MAXNM is 76, so the user can only close the form here.
            If MAXNM > 75 Then
                rst5 = MsgBox("残り本数がありません。" + vbCrLf _
                            + "終了後にデータをクリアしてください。" + vbCrLf _
                            + "終了しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "終了")
                If rst5 = vbYes Then Me.Close()
                Exit Do
            End If

            Call MSGHYO()

            '-------抽選回転中ごの背景画像
            If BkGamUse = True Then
                ' Slot 13 is the background used while rolling; without it the image is cleared.
                If AtaUse(13) = 1 Then
                    Me.BackgroundImage = Nothing
                    Me.BackgroundImage = BKIGX(13)
                End If
                If AtaUse(13) = 0 Then
                    Me.BackgroundImage = Nothing
                End If
            End If

            If GSCtry = True Then
                ' MAXNM 5 gives "5回目", placed 2 pixels from the right edge.
                Me.LBY.Text = Format(MAXNM, "#") & "回目"
                Me.LBY.Left = Me.Width - Me.LBY.Width - 2
            End If

            ' The offset from a previous manual stop must not carry into this draw.
            USETIME = 0

            If MsHyo = True And IcnUse = True Then Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "\stop.ico")

            DouSa = True                                  ' true : 動作中 / flase : 停止中
            Timer1.Enabled = True
            Timer3.Enabled = True
            SndGO(0)
            ' Cleared before MainRoll, so only an Escape or close during this draw ends it.
            FcEnd = False

            Call MainRoll()

            ' Continuous mode starts the next draw at once unless Escape or a close set FcEnd.
            If CntiStp = True And FcEnd = False Then
                Continue Do
            End If

            Exit Do
        Loop

    End Sub

    ''' <summary>
    ''' 時間取得(SyoriNO Check)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MainRoll()

        ' MainRoll moves SyoriNO from 1 to 2 when time is up. Timer1 then moves it to 3 and stops
        ' both timers, which ends the loop below.
        SyoriNO = 1
        開始 = timeGetTime()

        ' 経過 is rounded to the nearest whole second when stored in the Long. With USETIME 0 and
        ' StpTime 3, the stop comes after about 2.5 s; with 1201 it comes on the next pass
        ' whenever StpTime is at most 1201. After SyoriNO becomes 2, one more Timer1 tick rerolls
        ' the number before it becomes 3.
        Do
            停止 = timeGetTime()
            '---<秒>---
            経過 = USETIME + (停止 - 開始) / 1000
            '---<秒>---
            If 経過 >= StpTime And SyoriNO = 1 Then SyoriNO = 2
            If SyoriNO = 3 Then Exit Do
            System.Threading.Thread.Sleep(10)
            ' Lets the timers, clicks and keys run while this loop holds the UI thread.
            Application.DoEvents()
            ' FcEnd comes from Escape or FormClosed; closing here leaves the rest of the draw
            ' undone.
            If FcEnd = True Then Me.Close() : Exit Sub
        Loop

        Me.LBX.Text = SeedDat
        ' Stored under the draw number before MAXNM moves on.
        ret5 = DataPutNM(SeedDat, MAXNM)

        MAXNM = MAXNM + 1
        ' GSC2 and GSC1 are the idle colours, shown here while the result is held.
        If TrsFlg = False Then Me.BackColor = ColorTranslator.FromWin32(GSC2)
        Me.LBX.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.LBZ.ForeColor = ColorTranslator.FromWin32(GSC1)
        Call SndGO(1)

        If MsHyo = True Then Me.Cursor = Cursors.No
        Dim rtn As Boolean
        If CntiStp = False Then
            ' Hold time in milliseconds: HyoFlz or CntiTime seconds times 1000, e.g. 2 gives 2000.
            rtn = TMwaitMM((1000 * HyoFlz)) '<--連続停止設定ｶｰｿﾙ点滅な待ち
        Else
            rtn = TMwaitMM((1000 * CntiTime))  '<--連続設定ｶｰｿﾙ点滅な待ち
        End If

        If FcEnd = True Then
            Me.Close() : Exit Sub
        End If
        '-----↓2    
        If StpChk = True Then
            ' With StpChk the held result switches to GSC4 and GSC3 while waiting for the user.
            If TrsFlg = False Then Me.BackColor = ColorTranslator.FromWin32(GSC4)
            Me.LBX.ForeColor = ColorTranslator.FromWin32(GSC3)
            Me.LBY.ForeColor = ColorTranslator.FromWin32(GSC3)
            Me.LBZ.ForeColor = ColorTranslator.FromWin32(GSC3)
        End If
        If StpChk = True And (DisPlayMode = False And CntiStp = False) Then '<--Auto

            ' The wait is skipped in display mode and continuous mode, so those keep going on
            ' their own.
            StpChkBrk = True
            If MsHyo = True And IcnUse = True Then Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "\next.ico")
            If MsHyo = True And IcnUse = False Then Me.Cursor = Cursors.Default
            '<---------------待ち
            While StpChkBrk = True
                System.Threading.Thread.Sleep(10)
                Application.DoEvents()
                If FcEnd = True Then Me.Close() : Exit Sub
            End While
            '<---------------待ち
        End If

        ' Display mode starts a new series of 75 after clearing the data and resetting MAXNM to 1.
        If MAXNM > 75 And DisPlayMode = True Then
            FileInit()
            FileInit_BOZ()
            MAXNM = 1
        End If


        ' Back to the idle colours and cursor for the next start.
        If TrsFlg = False Then Me.BackColor = ColorTranslator.FromWin32(GSC2)
        Me.LBX.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.LBZ.ForeColor = ColorTranslator.FromWin32(GSC1)
        If MsHyo = True And IcnUse = True Then Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "\go.ico")
        ' The idle background (slot 12) comes back in place of the rolling one (slot 13).
        If BkGamUse = True Then
            If AtaUse(12) = 1 Then Me.BackgroundImage = BKIGX(12) Else Me.BackgroundImage = Nothing
        End If

        '------------------------------------------------------------------------------------------
        If GSCtry = True Then
            ' MAXNM above 75 means the series is over, so the counter shows the end text.
            If MAXNM <= 75 Then
                Me.LBY.Text = Format(MAXNM, "#") & "回目"
            Else
                Me.LBY.Text = "** 終了 **"
            End If
            Me.LBY.Left = Me.Width - Me.LBY.Width - 2
        End If
        If MsHyo = True And IcnUse = False Then Me.Cursor = Cursors.Default
        ' Cleared last, so until here a click or key counts as a stop, not a new start.
        DouSa = False                        ' true : 動作中 / flase : 停止中

    End Sub

    ''' <summary>
    ''' 抽選-動作チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        '-----------> 抽選動作(乱数)
        Call RANDOM_CR()
        ' This is the second half of the SyoriNO handoff; the tick has already rerolled SeedDat
        ' one last time.
        If SyoriNO = 2 Then
            SyoriNO = 3
            Timer1.Enabled = False
            Timer3.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' 抽選発表動作（背景色の点滅）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        ' No flashing while the rolling background image is up or when FrsUse is off.
        If AtaUse(13) = 1 Then Exit Sub       '抽選中(停止ボタン(?)背景画像切替時 抜け
        If FrsUse = False Then Exit Sub
        ' Cycles 1, 2, 3, 4, 0 through the five colour slots.
        If cik < 4 Then cik = cik + 1 Else cik = 0
        Me.LBX.ForeColor = ColorTranslator.FromWin32(STRCOL(cik))
        '- ----                                                         ( 背景変更する)
        If BkGamUse = False Then
            ' The background flashes only with no background image and no transparency.
            If TrsFlg = False Then Me.BackColor = ColorTranslator.FromWin32(BKGCOL(cik))
        End If
    End Sub

    ''' <summary>
    ''' 画面初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GAMEN_INIT()
        On Error GoTo Error01
        ' The form first takes the full Gam_W by Gam_H area; user size and position then override
        ' it.
        Me.Left = 0
        Me.Top = 0
        Me.Width = Gam_W
        Me.Height = Gam_H

        If UserSize = True Then             ' 画面設定(ユーザー)にて指定サイズ・座標
            Me.Width = UserSzXX
            Me.Height = UserSzYY
        End If

        If UserItch = True Then
            Me.Left = UserXX : Me.Top = UserYY
        Else
            ' Centres on the Gam_W by Gam_H area: Gam_W 1920 and Width 1280 give Left 320.
            Me.Left = (Gam_W - Me.Width) / 2
            Me.Top = (Gam_H - Me.Height) / 2
        End If

        ' Guards the division when Gam_W is 0 or 1.
        If Gam_W > 1 Then GamHW = Gam_H / Gam_W Else GamHW = 1

        If GSCFontBold Then LBC.Font = New Font(GSCFontName, 8, FontStyle.Bold) Else LBC.Font = New Font(GSCFontName, 8, FontStyle.Regular)
        ' "88" is the two-digit sample used to size the number font.
        LBC.Text = "88"

        GFSize = 10
        ' Grows the font by 5 points from 10. GFSize stays at the first size where LBC passes 80%
        ' of the form height or 90% of its width.
        For i As Integer = 10 To 1000 Step 5
            LBC.Font = New Font(LBC.Font.FontFamily, GFSize, LBC.Font.Style)

            If LBC.Height > (0.8 * Me.Height) Then Exit For
            If LBC.Width > (0.9 * Me.Width) Then Exit For

            GFSize = GFSize + 5
        Next

        ' Measured at GFSize; GAMEN_SET gives LBX exactly this size.
        LBW5 = LBC.Width
        LBH5 = LBC.Height

        LBC.Visible = False

        Exit Sub
' On any failure the form keeps whatever was set before it.
Error01:
        Dim a06 As Long
        a06 = MsgBox("画面の設定ができませんでした！(INIT)" + vbCrLf + "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' 画面設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GAMEN_SET()
        Dim ks As Integer

        On Error GoTo Error01

        ' GSC2 is also the transparency key below, so with TrsFlg the idle background turns
        ' see-through.
        Me.BackColor = ColorTranslator.FromWin32(GSC2)

        Me.LBZ.Font = New Font("ＭＳ ゴシック", 8, FontStyle.Regular)

        Me.LBX.Text = "**"
        ' Needs GAMEN_INIT to have run first, or LBX gets a size of 0.
        Me.LBX.Width = LBW5
        Me.LBX.Height = LBH5

        Me.LBX.ForeColor = ColorTranslator.FromWin32(GSC1)
        If GSCFontBold Then Me.LBX.Font = New Font(GSCFontName, GFSize, FontStyle.Bold) Else Me.LBX.Font = New Font(GSCFontName, GFSize, FontStyle.Regular)

        Me.LBX.ForeColor = ColorTranslator.FromWin32(GSC1)
        Me.LBX.Left = (Me.Width - Me.LBX.Width) / 2
        Me.LBX.Top = (Me.Height - Me.LBX.Height) / 2
        Me.LBX.Visible = True
        Me.LBX.TextAlign = ContentAlignment.TopCenter
        Me.LBX.Parent = Me
        Me.LBX.BackColor = Color.Transparent

        If GSCtry = True Then
            ' Height 1080 gives 72 points. A form under 15 pixels tall gives 0, which Font
            ' rejects, and control moves to Error01.
            ks = Int(Me.Height / 15)
            Me.LBY.Text = Format(MAXNM, "#") & "回目"
            Me.LBY.ForeColor = ColorTranslator.FromWin32(GSC1)
            Me.LBY.Font = New Font("ＭＳ ゴシック", ks, FontStyle.Regular)
            Me.LBY.Left = Me.Width - Me.LBY.Width - 2
            Me.LBY.Top = Me.Height - Me.LBY.Height
        Else
            Me.LBY.Visible = False
        End If

        Me.LBY.BackColor = Color.Transparent
        Me.LBY.Parent = Me

        If GSCMsg = True Then
            ' Height 1080 gives a 21-point hint line at the bottom left.
            ks = Int(Me.Height / 50)
            Me.LBZ.Text = " [BackSpace]:機能説明"
            Me.LBZ.ForeColor = ColorTranslator.FromWin32(GSC1)
            Me.LBZ.Font = New Font("ＭＳ ゴシック", ks, FontStyle.Regular)
            Me.LBZ.Top = Me.Height - Me.LBZ.Height
            Me.LBZ.Left = 0
        Else
            Me.LBZ.Visible = False
        End If

        Me.LBZ.BackColor = Color.Transparent
        Me.LBZ.Parent = Me

        Me.LBX.Text = "**"
        '>>>  >>>お試し・ソフト試用中表示
        If TestVer = True Then
            Me.Trymsg.Visible = True
            Me.Trymsg.BackColor = Color.Transparent
            Me.Trymsg.Parent = Me
            ks = Int(Me.Height / 30)
            Me.Trymsg.Font = New Font("ＭＳ ゴシック", ks, FontStyle.Regular)
            ' The two trial labels sit 100 pixels above and below the middle of the form.
            Me.Trymsg.Top = Me.Height / 2 - Me.Trymsg.Height - 100
            Me.Trymsg.Left = (Me.Width - Me.Trymsg.Width) / 2

            Me.Tstmsg.Visible = True
            Me.Tstmsg.BackColor = Color.Transparent
            Me.Tstmsg.Parent = Me
            ks = Int(Me.Height / 30)
            Me.Tstmsg.Font = New Font("ＭＳ ゴシック", ks, FontStyle.Regular)
            Me.Tstmsg.Top = Me.Height / 2 + 100
            Me.Tstmsg.Left = (Me.Width - Me.Tstmsg.Width) / 2
        Else
            Me.Trymsg.Visible = False : Me.Tstmsg.Visible = False
        End If

        '>>>  >>>テストバージョン用表示
        '>>>  >>>試用版表示
        Me.Tstmsg.BackColor = Color.Transparent
        Me.Tstmsg.Parent = Me

        If TrsFlg = True Then
            ' TrsFlg wins over BkGamUse; the background image is set only when transparency is
            ' off.
            Me.TransparencyKey = ColorTranslator.FromWin32(GSC2)
        ElseIf BkGamUse = True Then
            Me.BackgroundImageLayout = ImageLayout.Stretch
            If AtaUse(12) = 1 Then
                Me.BackgroundImage = BKIGX(12)
            Else
                Me.BackgroundImage = Nothing
            End If
        End If
        Exit Sub

Error01:
        Dim a07 As Long
        a07 = MsgBox("画面の設定ができませんでした！" + vbCrLf + "設定-画面(フォントなど)を再確認してください。", MsgBoxStyle.Critical)

    End Sub

    Private Sub DispTM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DispTM.Tick

        ' The first draw starts on the fourth idle tick. Any tick during a draw resets the count
        ' to 1, so later draws start on the third idle tick after the last one.
        If DouSa = False Then
            If DispCnt >= 3 Then DoStart() : DispCnt = 0
        Else
            DispCnt = 0
        End If
        DispCnt = DispCnt + 1
    End Sub

    Private Sub main1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Gives back the one extra ShowCursor(0) that main1_Load made when MsHyo is False.
        SndSTP()
        If MsHyo = False Then
            Dim hr As Long = ShowCursor(-1) '付け足し
        End If
        Timer1.Enabled = False
        Timer3.Enabled = False
        DispTM.Enabled = False
        ' A draw still waiting in its loop (the timers that end it are stopped now) ends
        ' through FcEnd, as after Escape.
        FcEnd = True
        Me.Dispose()
    End Sub

    Private Sub main1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Escape during a draw sets FcEnd, and MainRoll's loop closes the form itself; clearing
        ' StpChkBrk ends the post-draw wait too.
        If e.KeyCode = Keys.Escape Then
            If DouSa = True Then
                StpChkBrk = False
                USETIME = 1201
                FcEnd = True
            Else
                Me.Close()
            End If
            Exit Sub
        End If

        ' Apart from Escape, keys are ignored in display mode.
        If DisPlayMode = True Then Exit Sub

        ' As with clicks, any key during the post-draw wait only releases it.
        If StpChkBrk = True Then
            StpChkBrk = False
            Exit Sub
        End If

        If e.KeyCode = Keys.Back Then
            HowToHyo() : Exit Sub
        End If

        If e.KeyCode = Keys.Return And DouSa = False Then
            DoStart() : Exit Sub
        End If

        ' Tab stops the roll the same way the stop mouse button does.
        If e.KeyCode = Keys.Tab And DouSa = True Then
            USETIME = 1201
            If CntiStp = True Then CntiChange()
            Exit Sub
        End If

        If e.KeyCode = Keys.Space And DouSa = False Then
            hyo_kazu.ShowDialog()
        End If
    End Sub

    '------------ 初期値定義
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub main1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' DataRead runs before any setting below is read.
        Me.DoubleBuffered = True

        '-----SAVE DATA
        DataRead()
        If TopHyo = True Then Me.TopMost = True
        '-------ﾗﾝﾀﾞﾑ用定義
        USENM = K_TA2
        '-----マウス状態処理
        Dim hr As Long = ShowCursor(-1)
        ' ShowCursor(-1) then ShowCursor(0) leave the count where it was. With MsHyo False one
        ' more ShowCursor(0) lowers it, and FormClosed undoes that.
        hr = ShowCursor(0)
        If MsHyo = False Then hr = ShowCursor(0)

        StpChkBrk = False
        LBZ.Font = New Font("ＭＳ ゴシック", 8, FontStyle.Regular)

        Timer1.Enabled = False
        Timer3.Enabled = False
        DispTM.Enabled = False
        ' Resumes the count from the saved data, so a series can go on across runs.
        MAXNM = DataGetNM()

        Me.LBX.Text = "**"
        Me.LBY.Text = ""
        Me.LBZ.Text = ""
        ' GAMEN_INIT must come before GAMEN_SET, which uses its font size and label size.
        Call GAMEN_INIT()
        Call GAMEN_SET()
        ' Settings are in tens of milliseconds: HyoInt 5 gives 50 ms. A Timer rejects an Interval
        ' of 0.
        Timer1.Interval = HyoInt * 10
        Timer3.Interval = FrsInt * 10
        For i As Integer = 0 To 4
            BKGCOL(i) = BKX(i)
            STRCOL(i) = SCX(i)
        Next

        If MsHyo = True And IcnUse = True Then Me.Cursor = New Cursor(My.Application.Info.DirectoryPath & "\go.ico")

        DouSa = False                        ' true : 動作中 / flase : 停止中
        ' Wires every child control to AllControl_MouseDown, since labels such as LBX cover most
        ' of the form.
        Call SetAll_Click(Me)

        If DisPlayMode = True Then
            hr = MsgBox("ディスプレイモードで実行します！" + vbCrLf + "(自動実行)", MsgBoxStyle.Information, Nothing)
            ' Turned on only after the message box is closed, so the first draw waits for the
            ' user.
            DispTM.Enabled = True
        Else
            DispTM.Enabled = False
        End If

    End Sub

    Private Sub MainTM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
