Imports BBINGO7

''' <summary>The image draw (TyuSyu 4): main4 with the image list of SearchGamFL, and guty2's memory load.</summary>
Public Class ImageDrawTests

    ''' <summary>Ten PNG files in a folder, tiers 1等 x hon0 and 2等 x hon1, a new game, quick draws with a hold.</summary>
    Private Shared Sub SetUp(hon0 As Long, hon1 As Long)
        Ui.Answering()
        KanKyouInit()
        Dim dir = Path.Combine(Path.GetTempPath(), "bbingo7-images")
        Directory.CreateDirectory(dir)
        For i = 1 To 10
            Using b As New Bitmap(40, 30)
                Using g = Graphics.FromImage(b)
                    g.Clear(Color.FromArgb(i * 20, 100, 0))
                End Using
                b.Save(Path.Combine(dir, "img" & i & ".png"), Imaging.ImageFormat.Png)
            End Using
        Next
        TyuSyu = 4
        Gdir = dir
        MemoryGam = False
        FlNameHyo = 1
        StpChk = True
        StpTime = 1
        HyoFlz = 0
        ReachNo = 0
        Stpfrs = 0
        HyoHow = True
        Array.Clear(K_HON, 0, K_HON.Length)
        K_HON(0) = hon0
        K_HON(1) = hon1
        DataSet()
        DataRead()
        FileInit()
        FileInit_BOZ()
        SearchGamFL()
        GnameSet()
    End Sub

    ''' <summary>Starts a draw on main4 with a left click, as a user does, and releases the hold
    ''' with a second click; returns the caption shown during the hold. look sees the form on
    ''' every tick until then.</summary>
    Private Shared Function Draw(m As main4, Optional look As Action = Nothing) As String
        Dim held As String = Nothing
        Dim click As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Using watch As New Timer With {.Interval = 50}
            AddHandler watch.Tick, Sub()
                                       If held Is Nothing AndAlso look IsNot Nothing Then look()
                                       If held Is Nothing AndAlso m.BackColor = ColorTranslator.FromWin32(GSC4) Then
                                           held = m.ST_HYO.Text
                                           m.AllControl_MouseDown(m, click)
                                       End If
                                   End Sub
            watch.Start()
            m.AllControl_MouseDown(m, click)
        End Using
        Return held
    End Function

    <Fact>
    Public Sub PlayMenuDrawsAnImageAndShowsItsName()
        SetUp(1, 2)
        K_CK1 = False
        DataSet()
        ' GDI+ opens the listed paths (one it cannot open ends the program inside main4's timer).
        Using b As New Bitmap(Gname(1))
        End Using
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        Dim flashed = False
        Dim shown As Image = Nothing, name As String = Nothing, rolled As New List(Of Image)
        ' ゲーム > プレイ shows main4 modally: a timer draws once on it and closes it.
        Using driver As New Timer With {.Interval = 300}
            AddHandler driver.Tick, Sub()
                                        Dim m = Application.OpenForms.OfType(Of main4)().FirstOrDefault()
                                        If m Is Nothing OrElse Not m.Visible Then Exit Sub
                                        driver.Stop()
                                        Draw(m, Sub()
                                                    flashed = flashed Or (m.Timer1.Enabled And m.Timer2.Enabled)
                                                    shown = m.PIC1.Image
                                                    If shown IsNot Nothing AndAlso Not rolled.Contains(shown) Then rolled.Add(shown)
                                                    name = m.ST_HYO.Text
                                                End Sub)
                                        m.Close()
                                    End Sub
            driver.Start()
            menu.MN001.PerformClick()
        End Using
        menu.Close()
        Assert.DoesNotContain(Ui.Messages, Function(s) s.Contains("データが不正です"))
        Assert.Equal(2L, DataGetNM())
        Assert.InRange(Predat(1), 1L, 10L)
        Assert.NotNull(shown)
        Assert.StartsWith("img", name)
        Assert.Equal(Gnamehyo(Predat(1)), name)
        Assert.True(flashed)
        ' Each picture read from its file for the roll is released once the next one replaces it.
        Assert.NotEmpty(rolled)
        Assert.All(rolled.Where(Function(i) i IsNot shown), Sub(i) Assert.Throws(Of ArgumentException)(Function() i.Width))
    End Sub

    <Fact>
    Public Sub DrawAfterRestartSkipsImagesDrawnBefore()
        SetUp(1, 9)
        For slot = 1 To 9
            DataPutNM(slot, slot)
        Next
        ' A restarted program holds none of the earlier draws in memory until main4 reads them.
        For slot = 1 To 9
            Predat(slot) = 10
        Next
        Dim m As New main4()
        m.Show()
        Ui.Pump()
        Draw(m)
        m.Close()
        DataGetNM()
        Assert.Equal(10L, Predat(10))
    End Sub

    <Fact>
    Public Sub HoldNamesTheTierJustDrawn()
        SetUp(1, 2)
        DataPutNM(3, 1)
        Dim m As New main4()
        m.Show()
        Ui.Pump()
        ' Slot 2 is the last 2等; the slot after it is 1等.
        Dim held = Draw(m)
        m.Close()
        Assert.Equal(K_NAM(1), held)
    End Sub

    <Fact>
    Public Sub MemoryCheckLoadsEveryImage()
        SetUp(1, 2)
        Dim f As New bin_gamf()
        f.Show()
        f.OP1.Checked = True
        f.CmdCheck.PerformClick()
        f.Close()
        Assert.Equal(1, G_Uty_end)
        Assert.Contains(Ui.Messages, Function(s) s.Contains("枚数合計　10枚"))
        For i = 1 To 10
            Assert.NotNull(IGX(i))
        Next
    End Sub

    <Fact>
    Public Sub ReachKeepsTheCandidateThatPassesTheExclusions()
        SetUp(1, 2)
        ' Every draw takes the three-picture reach; only img10 is not excluded.
        ReachNo = 13
        Kakatpritu = 0
        ReachT3 = 2
        TINT1 = 20
        HyoHow = True
        ExtNumSuu = 9
        For i = 1 To 9
            ExtNum(i) = i
        Next
        DataSet()
        Dim m As New main4()
        m.Show()
        Ui.Pump()
        Draw(m)
        m.Close()
        Assert.Equal(10L, Predat(1))
    End Sub

    <Fact>
    Public Sub RetryOfAFourPictureDrawRefillsItsLastSlotAndKeepsTheCount()
        SetUp(1, 8)
        ' 2等 is drawn four pictures at a time.
        L_DIS(1) = 4
        DataSet()
        DataRead()
        Dim m As New main4()
        m.Show()
        Ui.Pump()
        Draw(m)
        ' z: the next draw starts again from slot 4, the last one drawn.
        Raise(m, New KeyEventArgs(Keys.Z))
        Draw(m)
        m.Close()
        Assert.Equal(8L, DataGetNM())
        Assert.Equal(7, Enumerable.Range(1, 7).Select(Function(i) Predat(i)).Distinct().Count())
    End Sub

    <Fact>
    Public Sub ResultsMarkAWinnerButNoSlotPastTheLastDraw()
        SetUp(1, 2)
        DataPutNM(4, 1)
        DataPutNM(7, 2)
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        WinnerCK = True
        Dim left As New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0)
        Dim marked As Image = New Bitmap(1, 1)
        OnScreen(Of hyo_mg)(AddressOf menu.MN002.PerformClick,
                 Sub(f)
                     Dim pic = Function(n As String) f.Controls.OfType(Of PictureBox)().First(Function(p) p.Name = n)
                     Raise(pic("PIC1"), left)
                     marked = pic("PIC1").Image
                     ' The sixth slot is empty: the last draw is the second.
                     Raise(pic("PIC5"), left)
                 End Sub)
        menu.Close()
        Assert.Null(marked)
        Assert.Equal(3L, DataGetNM())
        Assert.True(PDone(2))
        Assert.False(PDone(1) Or PDone(6))
    End Sub
End Class
