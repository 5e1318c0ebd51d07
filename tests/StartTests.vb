Imports BBINGO7

''' <summary>The program's start (A_start/bmenu) and its positional settings file.</summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartWritesDefaultsAndShowsTrialMenu()
        File.Delete(Path.Combine(AppDir, "BINDAT.TXT"))
        Dim menu As bmenu = Nothing
        Dim trialShown, backgroundShown As Boolean
        ' A_start.Main shows the menu modally. Its first-start messages open inside its Load, so a
        ' timer finds it there and closes it once it has been shown.
        Using finder As New Timer With {.Interval = 10}
            AddHandler finder.Tick, Sub()
                                        menu = Application.OpenForms.OfType(Of bmenu).FirstOrDefault()
                                        If menu Is Nothing Then Exit Sub
                                        finder.Stop()
                                        AddHandler menu.Shown, Sub()
                                                                   trialShown = menu.LB6.Visible
                                                                   backgroundShown = menu.BackgroundImage IsNot Nothing
                                                                   menu.BeginInvoke(New MethodInvoker(AddressOf menu.Close))
                                                               End Sub
                                    End Sub
            Ui.Answering()
            finder.Start()
            A_start.Main()
        End Using
        Assert.True(trialShown)
        Assert.True(backgroundShown)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("環境設定ファイルが見つかりません"))
        Assert.DoesNotContain(Ui.Messages, Function(m) m.StartsWith("LOAD ERR"))
        Assert.True(File.Exists(Path.Combine(AppDir, "BINDAT.TXT")))
        Assert.True(TestVer)
        Assert.Equal(2, TyuSyu)
        ' A second start reads the saved settings without recreating them.
        Ui.Answering()
        Dim again As New bmenu()
        again.Show()
        Ui.Pump()
        again.Close()
        Assert.DoesNotContain(Ui.Messages, Function(m) m.Contains("環境設定ファイルが見つかりません"))
        Assert.DoesNotContain(Ui.Messages, Function(m) m.StartsWith("LOAD ERR"))
    End Sub

    <Fact>
    Public Sub SettingsRoundTripAndShortFileFallsBack()
        Ui.Answering()
        KanKyouInit()
        TyuSyu = 1
        K_TB2 = 500
        HyoInt = 7
        DataSet()
        TyuSyu = 4
        K_TB2 = 9999
        HyoInt = 1
        DataRead()
        Assert.Equal(1, TyuSyu)
        Assert.Equal(500, K_TB2)
        Assert.Equal(7, HyoInt)
        Assert.Equal("888", CCSTG)
        ' A file cut short: DataRead reports it and falls back to the defaults.
        Dim bindat = Path.Combine(AppDir, "BINDAT.TXT")
        File.WriteAllLines(bindat, File.ReadAllLines(bindat).Take(20))
        DataRead()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("データが不正です"))
        Assert.Equal(2, TyuSyu)
        Assert.Equal(9999, K_TB2)
        ' A settings file that cannot be written: one try with the defaults, which stay in memory.
        File.Delete(bindat)
        Directory.CreateDirectory(bindat)
        Using unblock As New Timer With {.Interval = 50}
            ' Should the defaults be written again and again, the folder goes after a few tries.
            AddHandler unblock.Tick, Sub()
                                         If Ui.Messages.Count > 6 AndAlso Directory.Exists(bindat) Then Directory.Delete(bindat)
                                     End Sub
            unblock.Start()
            Ui.Answering()
            HyoInt = 7
            DataSet()
        End Using
        If Directory.Exists(bindat) Then Directory.Delete(bindat)
        Assert.Equal(2, Ui.Messages.Where(Function(m) m.Contains("DATAWRITE")).Count())
        Assert.Equal(15, HyoInt)
    End Sub
End Class
