Imports BBINGO7

''' <summary>新規ゲーム (bin_init), 初期化 (bin_sok), バージョン (bin_ver) and ID登録 (b_id).</summary>
Public Class SystemToolsTests

    ''' <summary>
    ''' Builds the state that the tests below start from: message boxes are answered with OK, the
    ''' settings and screen size are loaded, the environment and record file are fresh, and then one
    ''' number (7) is stored, so the forms open on a game in progress.
    ''' </summary>
    Private Shared Sub GameWithOneDraw()
        Ui.Answering()
        Get_WMI()
        SikiSet()
        Gam_W = GetSystemMetrics(0)
        Gam_H = GetSystemMetrics(1)
        KanKyouInit()
        FileInit()
        DataPutNM(7, 1)
    End Sub

    <Fact>
    Public Sub NewGameClearsTheRecordsOnlyOnceTicked()
        GameWithOneDraw()
        Dim f As New bin_init()
        f.Show()
        Ui.Pump()
        Assert.Contains("ゲーム中(2回目)", f.LBNM.Text)
        ' The clear button stays disabled until the check box is ticked.
        Assert.False(f.CmdClr1.Enabled)
        f.CheckBox1.Checked = True
        f.CmdClr1.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("データをクリアしました"))
        Assert.False(Doplay)
        Assert.Equal(1, DataGetNM())
    End Sub

    <Fact>
    Public Sub ResetAsksForRestartWhichRestoresDefaultsAndStaysTrial()
        GameWithOneDraw()
        ' Saving 9 here means the 15 checked after the restart shows that the defaults were
        ' written again.
        HyoInt = 9
        DataSet()
        Dim f As New bin_sok()
        f.Show()
        Ui.Pump()
        Assert.Contains("ゲーム中", f.LB2.Text)
        f.CheckBox1.Checked = True
        ' Yes answers the confirmation box that CmdUpd opens.
        Ui.Answering(DialogResult.Yes)
        f.CmdUpd.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("再度、ソフトを立ち上げてください"))
        Assert.True(InitEndFlg)
        Assert.Equal(1, DataGetNM())
        ' The first line of KANRI.REC, with its quotes trimmed, still holds SampleID, so the reset
        ' leaves the registration record as it was.
        Assert.Equal("SampleID", File.ReadAllLines(Path.Combine(AppDir, "KANRI.REC"))(0).Trim(""""c))
        ' The restart: the menu sees the first-start flag and writes the defaults again.
        Ui.Answering()
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        menu.Close()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("インストール / 初期設定要求"))
        Assert.Equal(15, HyoInt)
        Assert.True(TestVer)
    End Sub

    <Fact>
    Public Sub VersionBoxShowsTheTrialText()
        Ui.Answering()
        TestVer = True
        Dim f As New bin_ver()
        f.Show()
        Ui.Pump()
        Assert.Contains("試用版", f.TXT1.Text)
        f.VerOK.PerformClick()
        ' OK closes and disposes of the form.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub WrongIdIsRefusedAndTheTrialStays()
        Ui.Answering()
        Get_WMI()
        SikiSet()
        IDWriteInit()
        Dim f As New b_id()
        f.Show()
        Ui.Pump()
        Assert.Contains("ご連絡ください", f.TXT5.Text)
        ' An ID that does not match. After the refusal, TestVer stays set and KANRI.REC keeps its
        ' first line.
        f.TXT3.Text = "ABCD-1234-WXYZ"
        f.CmdUpd.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("ＩＤが正しくありません"))
        Assert.True(TestVer)
        Assert.Equal("SampleID", File.ReadAllLines(Path.Combine(AppDir, "KANRI.REC"))(0).Trim(""""c))
        Assert.True(f.IsDisposed)
    End Sub
End Class
