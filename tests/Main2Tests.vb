Imports BBINGO7

''' <summary>The number-range draw screen main2 (ゲーム > プレイ with draw type 2).</summary>
Public Class Main2Tests

    ''' <summary>Default settings with quick draws (no reach, flash, hold or sound), a new game.</summary>
    Private Shared Sub QuickGame(Optional setup As Action = Nothing)
        Ui.Answering()
        ' The screen size, as bmenu's Load takes it.
        Gam_W = GetSystemMetrics(0)
        Gam_H = GetSystemMetrics(1)
        KanKyouInit()
        StpTime = 0
        HyoFlz = 0
        StpChk = False
        ReachNo = 0
        Stpfrs = 0
        SndUse = False
        StartAst = False
        ' A fresh start of the program: the trial notice count lives only in memory.
        Test_Cnt = 0
        setup?.Invoke()
        DataSet()
        FileInit()
        FileInit_BOZ()
    End Sub

    ''' <summary>
    ''' Shows main2 as bmenu shows it (New, ShowDialog) and, once it is up, runs each step with the
    ''' form, then closes it. A press is the left button, as AllControl_MouseDown takes it.
    ''' </summary>
    Private Shared Sub Play(ParamArray steps() As Action(Of main2))
        Dim frm As New main2
        RunShown(frm, steps)
        If Not frm.IsDisposed Then frm.ShowDialog()
    End Sub

    Private Shared Sub RunShown(frm As main2, steps() As Action(Of main2))
        Dim t As New Timer With {.Interval = 100}
        Dim done As Boolean = False
        ' The form is closed on a later tick, from the form's own message loop, as a key would.
        AddHandler t.Tick, Sub()
                               If frm.IsDisposed Then
                                   t.Dispose()
                               ElseIf done Then
                                   frm.Close()
                               ElseIf frm.Visible Then
                                   t.Stop()
                                   For Each s In steps
                                       s(frm)
                                   Next
                                   done = True
                                   t.Start()
                               End If
                           End Sub
        t.Start()
    End Sub

    Private Shared Sub Press(frm As main2)
        frm.AllControl_MouseDown(frm.LBX, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    <Fact>
    Public Sub PlayFromMenuDrawsANumberInRangeAndSavesIt()
        QuickGame()
        Dim idle As String = Nothing, shown As String = Nothing, caption As String = Nothing
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        ' ゲーム > プレイ: bmenu hides itself and shows a new main2 modally.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim frm = Application.OpenForms.OfType(Of main2).FirstOrDefault()
                               If frm Is Nothing OrElse Not frm.Visible Then Exit Sub
                               t.Stop()
                               idle = frm.LBX.Text
                               caption = frm.ST_HYO.Text
                               Press(frm)
                               shown = frm.LBX.Text
                               t.Dispose()
                               RunShown(frm, {})
                           End Sub
        t.Start()
        menu.MN001.PerformClick()
        menu.Close()

        Assert.Equal("****", idle)
        Assert.Equal("次は５等", caption)
        Assert.Matches("^[0-9]{4}$", shown)
        Assert.InRange(CLng(shown), 1000L, 9999L)
        ' The number shown is saved as draw 1, and the next draw is 2.
        Assert.Equal(2L, DataGetNM())
        Assert.Equal(CLng(shown), Predat(1))
        Assert.DoesNotContain(Ui.Messages, Function(m) m.Contains("データが不正です"))
    End Sub

    <Fact>
    Public Sub BatchDrawsDistinctNumbersUpToTheTierChange()
        ' 5等: 7 prizes drawn 5 at a time, so 5 then 2, then 4等 one at a time.
        QuickGame(Sub()
                      K_HON(4) = 7
                      K_DIS(4) = 5
                  End Sub)
        Dim labels As New List(Of String), counts As New List(Of String), first As New List(Of String)
        Dim visible = Function(f As main2) String.Join(",", Enumerable.Range(1, 50).Where(Function(i) f.Controls("LBN" & i).Visible))
        Play(Sub(f)
                 counts.Add(f.LBY.Text)
                 labels.Add(visible(f))
                 Press(f)
                 first.AddRange(Enumerable.Range(1, 5).Select(Function(i) f.Controls("LBN" & i).Text))
                 counts.Add(f.LBY.Text)
                 labels.Add(visible(f))
                 Press(f)
                 counts.Add(f.LBY.Text)
                 labels.Add(visible(f) & "|" & f.LBX.Visible)
             End Sub)

        Assert.Equal({"1～5回目", "6～7回目", "8回目"}, counts)
        Assert.Equal({"1,2,3,4,5", "1,2", "|True"}, labels)
        Assert.Equal(8L, DataGetNM())
        Dim drawn = Enumerable.Range(1, 7).Select(Function(i) Predat(i)).ToList()
        Assert.Equal(7, drawn.Distinct().Count())
        Assert.All(drawn, Sub(n) Assert.InRange(n, 1000L, 9999L))
        Assert.Equal(drawn.Take(5).Select(Function(n) CStr(n)), first)
    End Sub

    <Fact>
    Public Sub EarlierDrawsAndExclusionsAreNotDrawnAgainUntilNoneRemain()
        ' 10..15 with five prizes; 15 is on the exclusion list (除外数).
        QuickGame(Sub()
                      K_TB1 = 10
                      K_TB2 = 15
                      For i = 0 To 3
                          K_HON(i) = 0
                      Next
                      K_HON(4) = 5
                      ExtNum(1) = 15
                      ExtNumSuu = 1
                  End Sub)
        ' Four draws saved by an earlier session.
        For n = 1 To 4
            DataPutNM(9 + n, n)
        Next
        Dim shown As String = Nothing
        Play(Sub(f)
                 Press(f)
                 shown = f.LBX.Text
                 Ui.Answering(DialogResult.No)
                 Press(f)
             End Sub)

        Assert.Equal("14", shown)
        Assert.Equal(6L, DataGetNM())
        Assert.Equal(14L, Predat(5))
        Assert.Contains(Ui.Messages, Function(m) m.Contains("残り本数がありません"))
    End Sub

    <Fact>
    Public Sub ChosenWindowSizeAndPlaceAreKept()
        ' 設定2 > 位置とサイズ: size 任意 800x600, place 任意 100,50.
        QuickGame(Sub()
                      UserSize = True : UserSzXX = 800 : UserSzYY = 600
                      UserItch = True : UserXX = 100 : UserYY = 50
                  End Sub)
        Dim place As Rectangle
        Play(Sub(f) place = f.Bounds)
        Assert.Equal(New Rectangle(100, 50, 800, 600), place)
    End Sub
End Class
