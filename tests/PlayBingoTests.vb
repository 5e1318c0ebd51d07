Imports BBINGO7

''' <summary>ゲーム > プレイ with bingo (main1): single, continuous (bbb_rch) and display (bin_dis) modes.</summary>
Public Class PlayBingoTests
    Private ReadOnly Click As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)

    ''' <summary>Bingo settings with a 1 s roll and an empty game holding the given draws.</summary>
    Private Shared Sub NewBingoGame(drawn As IEnumerable(Of Integer))
        Ui.Answering()
        Gam_W = GetSystemMetrics(0)
        Gam_H = GetSystemMetrics(1)
        KanKyouInit()
        TyuSyu = 1
        StpTime = 1
        HyoFlz = 1
        DataSet()
        FileInit()
        FileInit_BOZ()
        Dim i = 0
        For Each n In drawn
            i += 1
            DataPutNM(n, i)
        Next
    End Sub

    <Fact>
    Public Sub DrawsTheOnlyFreeBallHoldsItThenRefusesMore()
        NewBingoGame(Enumerable.Range(1, 75).Where(Function(n) n <> 42))
        Dim f As New main1()
        f.Show()
        Ui.Pump()
        Dim held = False
        ' The roll stops by itself; the held result (GSC4 background) is released by a click.
        Using releaser As New Timer With {.Interval = 300}
            AddHandler releaser.Tick, Sub()
                                          If f.BackColor = ColorTranslator.FromWin32(GSC4) Then held = True : f.AllControl_MouseDown(f, Click)
                                      End Sub
            releaser.Start()
            Ui.Answering(DialogResult.Yes)
            f.AllControl_MouseDown(f, Click)
        End Using
        Assert.True(held)
        Assert.Equal("42", f.LBX.Text)
        Assert.Equal(76, DataGetNM())
        Assert.Equal(42, Predat(75))
        Assert.Equal("** 終了 **", f.LBY.Text)
        ' All 75 are out: the next start asks to end, and Yes closes the screen.
        f.AllControl_MouseDown(f, Click)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("残り本数がありません"))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub FullWidthScreenStartsAtTheLeftAndClosingItDuringARollEndsTheDraw()
        NewBingoGame({})
        ' 位置とサイズ: size 全画面 (the user size 800x600 unused), place centred.
        UserSize = False : UserSzXX = 800 : UserSzYY = 600
        UserItch = False
        DataSet()
        Dim f As New main1()
        f.Show()
        Ui.Pump()
        Assert.Equal(New Point(0, 0), f.Location)
        ' The window's close button while the roll runs: the start press returns.
        Dim closedAt As Date, hung = False
        Using closer As New Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub()
                                        If Not f.IsDisposed Then
                                            f.Close()
                                            closedAt = Now
                                        ElseIf Now > closedAt.AddSeconds(3) Then
                                            ' Still in the draw: end it as Escape would, so the run goes on.
                                            hung = True
                                            FcEnd = True
                                        End If
                                    End Sub
            closer.Start()
            f.AllControl_MouseDown(f, Click)
        End Using
        Assert.True(f.IsDisposed)
        Assert.False(hung)
    End Sub

    <Fact>
    Public Sub ContinuousModeSetInStopDialogDrawsToTheEndWithoutHolding()
        NewBingoGame(Enumerable.Range(1, 72))
        Dim r As New bbb_rch()
        r.Show()
        Ui.Pump()
        r.OPA1.Checked = True
        r.NUN3.Value = 1
        Ui.Answering(DialogResult.Yes)
        r.CmdUpdate.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("登録しました"))
        Dim f As New main1()
        f.Show()
        Ui.Pump()
        ' One start draws 73, 74 and 75 one after the other, then asks; No keeps the screen.
        Ui.Answering(DialogResult.No)
        f.AllControl_MouseDown(f, Click)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("残り本数がありません"))
        Assert.Equal(76, DataGetNM())
        Assert.Equal({73L, 74L, 75L}, Predat.Skip(73).Take(3).OrderBy(Function(n) n).ToArray())
        Assert.False(f.IsDisposed)
        f.Close()
    End Sub

    <Fact>
    Public Sub DisplayModeSetInModeDialogDrawsByItselfOverTheBackground()
        NewBingoGame({})
        Dim img = Path.Combine(AppDir, "bktest.png")
        Using b As New Bitmap(8, 8)
            b.Save(img)
        End Using
        AtaGamNm(12) = img
        BkGamUse = True
        DataSet()
        Dim d As New bin_dis()
        d.Show()
        Ui.Pump()
        d.CK1.Checked = True
        d.OP2.Checked = True
        Ui.Answering(DialogResult.Yes)
        d.CmdUpd.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("ディスプレイモードにしました"))
        ' As the play menu does: the background images are read before the draw screen.
        DataRead()
        Dim g As New Guty()
        g.ShowDialog()
        Assert.Equal(1, G_Uty_end)
        Dim f As New main1()
        f.Show()
        Ui.Pump()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("ディスプレイモードで実行します"))
        Assert.Same(BKIGX(12), f.BackgroundImage)
        Dim limit = Now.AddSeconds(20)
        Do While DataGetNM() = 1 And Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        f.Close()
        Assert.Equal(2, DataGetNM())
        Assert.InRange(Predat(1), 1, 75)
    End Sub
End Class
