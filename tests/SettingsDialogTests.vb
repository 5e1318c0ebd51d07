Imports BBINGO7

''' <summary>The settings dialogs of 設定1/2/3: registered values come back from BINDAT.TXT, mistakes save nothing.</summary>
Public Class SettingsDialogTests

    ''' <summary>
    ''' Reads the whole settings file as one string, so a test can compare it before and after a
    ''' refused registration and show that nothing was written.
    ''' </summary>
    Private Shared Function Bindat() As String
        Return File.ReadAllText(Path.Combine(AppDir, "BINDAT.TXT"))
    End Function

    ''' <summary>Default settings, no game running, and the dialog opened as the menu opens it.</summary>
    Private Shared Function Open(Of T As {Form, New})() As T
        Ui.Answering()
        ' The screen size is filled in first; KanKyouInit then puts the settings back to their
        ' defaults, and FileInit leaves no game running, so each test starts from the same state.
        Gam_W = GetSystemMetrics(0)
        Gam_H = GetSystemMetrics(1)
        KanKyouInit()
        FileInit()
        Dim f As New T()
        f.Show()
        ' Pumping lets the dialog's load and first paint finish before the test touches its
        ' controls.
        Ui.Pump(100)
        Return f
    End Function

    ''' <summary>Presses the dialog's register button, answering Yes; afterwards DataRead reads the file as a restart would.</summary>
    Private Shared Sub Register(button As Button)
        ' Yes answers the dialog's confirmation; if the dialog refuses the values, the
        ' "registered" message never appears and the assert fails.
        Ui.Answering(DialogResult.Yes)
        button.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("登録しました"))
    End Sub

    <Fact>
    Public Sub DrawSettingsComeBackAfterRestart()
        Dim f = Open(Of bin_data)()
        f.OP1.Checked = True
        f.TxtS0.Text = "2"
        f.TxtM0.Text = "特賞"
        Register(f.CmdUpd)
        ' The globals are set to other values first, so the asserts can only pass if DataRead
        ' brings the registered values back from BINDAT.TXT.
        TyuSyu = 2 : K_HON(0) = 0 : K_NAM(0) = ""
        DataRead()
        Assert.Equal(1, TyuSyu)
        Assert.Equal(2, K_HON(0))
        Assert.Equal("特賞", K_NAM(0))
    End Sub

    <Fact>
    Public Sub DrawSettingsRefuseMistakesAndLockDuringAGame()
        Dim f = Open(Of bin_data)()
        ' A snapshot of the settings file, compared at the end to show that neither refused value
        ' was saved.
        Dim before = Bindat()
        ' A blank range box (zero is shown blank) and letters count as 0.
        f.TxtH1.Text = ""
        f.TxtH2.Text = "abc"
        ' ValidateChildren runs each box's validation now, as leaving the box would, so the parsed
        ' values reach K_TX1 and K_TX2.
        f.ValidateChildren()
        Assert.Equal({0L, 0L}, {K_TX1, K_TX2})
        f.TxtS0.Text = "1000000"
        f.ValidateChildren()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("範囲外の数字です"))
        f.TxtS0.Text = "1"
        f.TxTG0.Text = "3"
        Ui.Answering()
        f.ValidateChildren()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("設定数は1、5、10、25、50のいずれかです"))
        ' 26 prizes (the default tiers) cannot come out of a range of 10 numbers.
        f.TxTG0.Text = "1"
        f.TxtH1.Text = "1"
        f.TxtH2.Text = "10"
        Ui.Answering(DialogResult.Yes)
        f.CmdUpd.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("当たり本数が抽選本数より多い"))
        ' Both the out-of-range count and the too-small range were refused without touching the
        ' file.
        Assert.Equal(before, Bindat())
        f.Close()
        ' Recording one draw makes a game count as running, so the reopened dialog locks the range
        ' and count boxes while the prize name stays editable.
        DataPutNM(5, 1)
        Dim g As New bin_data()
        g.Show()
        Ui.Pump(100)
        Assert.False(g.FRM1.Enabled)
        Assert.False(g.TxtH1.Enabled)
        Assert.False(g.TxtS0.Enabled)
        Assert.True(g.TxtM0.Enabled)
        g.Close()
    End Sub

    <Fact>
    Public Sub ExternalDataFileReadShowsRowsIntoTheRangeAndLayoutSaves()
        Ui.Answering()
        Dim d = Open(Of bin_data)()
        d.Close()
        ' The default bin_data instance is shown because set_f3's test read writes the row count
        ' into that instance's TxtH2, which is checked below.
        BBINGO7.My.MyProject.Forms.bin_data.Show()
        Dim f As New set_f3()
        f.Show()
        Ui.Pump(100)
        Dim rows = File.ReadAllLines(Path.Combine(AppDir, "sample.csv")).Length
        Dim listed = 0
        ' set_fx lists the rows while CmdTST's click is still running, so a timer reads its item
        ' count and closes it to let the click return.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each x In Application.OpenForms.OfType(Of set_fx)().ToList()
                                            listed = x.LIST1.Items.Count
                                            x.Close()
                                        Next
                                    End Sub
            closer.Start()
            Ui.Answering(DialogResult.Yes)
            f.CmdTST.PerformClick()
        End Using
        Assert.Equal(rows, listed)
        Assert.Equal(CStr(rows), BBINGO7.My.MyProject.Forms.bin_data.TxtH2.Text)
        BBINGO7.My.MyProject.Forms.bin_data.Close()
        f.TXT2.Text = "次の方"
        Register(f.CmdUpd)
        Dim g As New set_g3()
        g.Show()
        Ui.Pump(100)
        Assert.Equal("次の方", g.LB1.Text)
        ' The label is moved 40 below FitcY1; registering with BT1 must store this new top, which
        ' DataRead later returns.
        g.LB1.Top = FitcY1 + 40
        Dim moved = g.LB1.Top
        Register(g.BT1)
        ' Both are cleared so the asserts see only what DataRead reads back.
        StartMOJI1 = "" : FitcY1 = 0
        DataRead()
        Assert.Equal("次の方", StartMOJI1)
        Assert.Equal(moved, FitcY1)
    End Sub

    <Fact>
    Public Sub ImageFolderWithFileNamesForcesTheStopCheck()
        Dim f = Open(Of bin_gamf)()
        ' StpChk starts false, so the notice and the true value after DataRead can only come from
        ' choosing file-name display (OP4) with an image folder.
        StpChk = False
        f.TXT1.Text = AppDir()
        f.OP4.Checked = True
        Register(f.CmdUpd)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("停止確認は「する」に設定されます"))
        Gdir = "" : StpChk = False
        DataRead()
        Assert.Equal(AppDir(), Gdir)
        Assert.Equal(1, FlNameHyo)
        Assert.True(StpChk)
    End Sub

    <Fact>
    Public Sub EnvironmentSoundScreenAndWindowSettingsComeBack()
        Dim k = Open(Of bin_kan)()
        k.NUN1.Value = 3
        Register(k.CmdUpdate)
        Dim s As New bbb_snd()
        s.Show()
        s.TXT1.Text = Path.Combine(AppDir, "s3.wav")
        s.TS1.PerformClick()
        Ui.Answering()
        s.CmdVol.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("ﾎﾞﾘｭｰﾑの設定ができません"))
        Register(s.CmdUpd)
        Dim c As New bbb_col()
        c.Show()
        c.TX1.Text = "つぎは"
        Register(c.CmdUpd)
        Dim w As New bbb_colgam()
        w.Show()
        w.OPB1.Checked = True
        Register(w.CmdUpd)
        ' Cleared before DataRead, so each assert shows a value that was read back from the file.
        StpTime = 0 : SND1 = "" : StartST = "" : TopHyo = False
        DataRead()
        Assert.Equal(3, StpTime)
        Assert.Equal(Path.Combine(AppDir, "s3.wav"), SND1)
        Assert.Equal("つぎは", StartST)
        Assert.True(TopHyo)
    End Sub

    <Fact>
    Public Sub StopAndDisplayModeRefuseEachOther()
        Dim r = Open(Of bbb_rch)()
        ' Display mode is set in memory before registering, so the stop dialog must refuse
        ' continuous stop and leave CntiStp false.
        DisPlayMode = True
        r.OPA1.Checked = True
        Register(r.CmdUpdate)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("ディスプレイモード時は連続停止を「する」にはできません"))
        Assert.False(CntiStp)
        Dim d = Open(Of bin_dis)()
        ' The reverse case: with continuous stop on, the display dialog must refuse display mode.
        CntiStp = True
        d.CK1.Checked = True
        d.OP2.Checked = True
        Register(d.CmdUpd)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("ディスプレイモードに設定できません"))
        Assert.False(DisPlayMode)
        ' Through the menu, the dialog is disposed once closed (Mono's finalizer on an undisposed one
        ' ended the program).
        r.Close()
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        Dim shown As bbb_rch = Nothing
        OnScreen(Of bbb_rch)(AddressOf menu.MN205.PerformClick, Sub(f) shown = f)
        menu.Close()
        Assert.True(shown.IsDisposed)
    End Sub

    <Fact>
    Public Sub ReachAndBackgroundSettingsComeBack()
        Dim x = Open(Of bbb_exmov)()
        ' 初期値 also resets the blink colours that the swatches show.
        Bck1(0) = 0
        x.CmdUsl.PerformClick()
        Assert.Equal(255L, Bck1(0))
        ' NUN1 comes back as SlowTime 7 and NUN5 as TINT1 99; NUN4's 5 hundredths of a second
        ' becomes the play screen's Timer3 interval of 5 × 10 = 50 ms.
        x.NUN1.Value = 7
        x.NUN4.Value = 5
        x.NUN5.Value = 99
        Register(x.CmdUpd)
        ' A real 8x8 image, so the background dialog has a picture to preview in Pic3.
        Dim img = Path.Combine(AppDir, "bktest.png")
        Using b As New Bitmap(8, 8)
            b.Save(img)
        End Using
        Ui.Answering()
        AtaGamNm(3) = img
        DataSet()
        Dim f As New bbb_backgam()
        f.Show()
        Ui.Pump(100)
        Assert.NotNull(f.Pic3.Image)
        Dim before = Bindat()
        ' CmdClr1 with no image selected only reports it, and the settings file stays as it was.
        f.CmdClr1.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("画像が選択されていません"))
        Assert.Equal(before, Bindat())
        ' Pointing AtaGamFT at the image gives hyo_backgam a background to show.
        AtaGamFT = img
        Dim v As New hyo_backgam()
        v.Show()
        Assert.NotNull(v.BackgroundImage)
        v.Close()
        f.OPA2.Checked = True
        Register(f.CmdUpd)
        ' Cleared first, so the asserts show that OPA2 saved DsaGamFl as false and the image path
        ' came back.
        SlowTime = 0 : DsaGamFl = True : AtaGamNm(3) = ""
        DataRead()
        Assert.Equal(7, SlowTime)
        Assert.False(DsaGamFl)
        Assert.Equal(img, AtaGamNm(3))
        ' 色彩表示間隔 (1/100 s) paces the play screen's colour timer; 文字表示間隔 its number change.
        Assert.Equal(99, TINT1)
        ' The draw screen is opened only to read how it sets Timer3 from the registered interval.
        Dim play As New main2()
        play.Show()
        Assert.Equal(50, play.Timer3.Interval)
        play.Close()
    End Sub
End Class
