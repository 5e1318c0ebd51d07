Imports BBINGO7

''' <summary>設定2 > 動作 (bin_mov): roll interval and flash colours of the draw screens.</summary>
Public Class BinMovTests

    ''' <summary>Runs bmenu's 動作 item (the default instance) and hands the open dialog to act.</summary>
    Private Shared Function OpenFromMenu(menu As bmenu, act As Action(Of bin_mov)) As bin_mov
        Dim shown As bin_mov = Nothing
        Using driver As New Timer With {.Interval = 100}
            AddHandler driver.Tick, Sub()
                                        shown = Application.OpenForms.OfType(Of bin_mov).FirstOrDefault()
                                        If shown IsNot Nothing AndAlso shown.Visible Then
                                            driver.Stop()
                                            act(shown)
                                        End If
                                    End Sub
            driver.Start()
            menu.MN204.PerformClick()
        End Using
        Return shown
    End Function

    <Fact>
    Public Sub RegisteredMotionIsWhatMain1RunsAndReopens()
        Ui.Answering(DialogResult.Yes)
        KanKyouInit()
        TyuSyu = 1
        DataSet()
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        Dim first = OpenFromMenu(menu, Sub(f)
                                           f.NUN1.Value = 5
                                           f.NUN2.Value = 30
                                           ' What ColorDialog1 hands back for the first background swatch.
                                           f.Picx0.BackColor = Color.Red
                                           f.CmdTst.PerformClick()
                                           Ui.Pump(400)
                                           f.CmdUpd.PerformClick()
                                       End Sub)
        Assert.Contains("動作設定: 登録しました！", Ui.Messages)
        Assert.True(first.IsDisposed)
        Assert.False(first.Timer2.Enabled)
        Assert.False(first.Timer3.Enabled)

        ' Reopened, the default instance is made anew and shows the saved values.
        Dim hyo As Decimal, frs As Decimal, back As Integer
        Dim second = OpenFromMenu(menu, Sub(f)
                                            hyo = f.NUN1.Value
                                            frs = f.NUN2.Value
                                            back = f.Picx0.BackColor.ToArgb()
                                            f.Close()
                                        End Sub)
        Assert.NotSame(first, second)
        Assert.Equal(5D, hyo)
        Assert.Equal(30D, frs)
        Assert.Equal(Color.Red.ToArgb(), back)

        ' The bingo screen reads them in its Load through DataRead.
        HyoInt = 15
        FrsInt = 20
        BKX(0) = 0
        Dim play As New main1()
        play.Show()
        Ui.Pump()
        Assert.Equal(50, play.Timer1.Interval)
        Assert.Equal(300, play.Timer3.Interval)
        Assert.Equal(ColorTranslator.ToOle(Color.Red), BKX(0))
        play.Close()
        menu.Close()
    End Sub

    ''' <summary>main1 sets Timer1.Interval = HyoInt * 10, which throws for 0: the spinners stop at 5.</summary>
    <Fact>
    Public Sub SpinnersStopAtTheirMinimum()
        Ui.Answering(DialogResult.Yes)
        KanKyouInit()
        DataSet()
        Dim f As New bin_mov()
        f.Show()
        For i As Integer = 1 To 30
            f.NUN1.DownButton()
            f.NUN2.DownButton()
        Next
        f.CmdUpd.PerformClick()
        DataRead()
        Assert.Equal(5S, HyoInt)
        Assert.Equal(5S, FrsInt)
    End Sub
End Class
