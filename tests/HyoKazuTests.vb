Imports BBINGO7

''' <summary>The number results screen hyo_kazu (ゲーム > 当り表示 for bingo and number range).</summary>
Public Class HyoKazuTests

    ''' <summary>The menu (which sets the screen size), default settings with draw type t, and the
    ''' given draws saved in KAZKAZ.REC as a draw screen saves them.</summary>
    Private Shared Function SetUp(t As Short, draws As IEnumerable(Of Long)) As bmenu
        Ui.Answering()
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        KanKyouInit()
        TyuSyu = t
        GSCMsg = True
        DataSet()
        DataRead()
        FileInit()
        Dim n = 1
        For Each d In draws
            DataPutNM(d, n)
            n += 1
        Next
        Return menu
    End Function

    Private Shared Function Cell(f As Form, i As Integer) As Control
        Return f.Controls("LBN" & i)
    End Function

    Private Shared Function Frame(f As Form, i As Integer) As Control
        Return f.Controls("SHP" & i)
    End Function

    <Fact>
    Public Sub MenuShowsBingoDrawsInOrder()
        Dim drawn As Long() = {5, 1, 6, 21, 16, 41, 61}
        Dim menu = SetUp(1, drawn)
        WinnerCK = True
        Dim texts As New List(Of String), frames = 0, label = ""
        Dim stillOpen = False
        OnScreen(Of hyo_kazu)(AddressOf menu.MN002.PerformClick,
                 Sub(f)
                     For i = 0 To 19
                         texts.Add(Cell(f, i).Text)
                         If Frame(f, i).Visible Then frames += 1
                     Next
                     label = f.LB1.Text
                     Assert.True(f.LB2.Visible)
                     ' Bingo takes no winner mark: the left button goes back, closing page 1.
                     Raise(Cell(f, 0), New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                     stillOpen = Not f.IsDisposed
                 End Sub)
        menu.Close()
        Assert.Equal(drawn.Select(Function(d) CStr(d)).Concat(Enumerable.Repeat("", 13)), texts)
        Assert.Equal(0, frames)
        Assert.Equal(" 7回中 1- 7回を表示中 ", label)
        Assert.False(stillOpen)
        DataGetNM()
        Assert.False(PDone(1))
    End Sub

    <Fact>
    Public Sub DefaultInstancePagesByTwenty()
        Dim menu = SetUp(2, Enumerable.Range(1, 25).Select(Function(i) CLng(1000 + i)))
        menu.Close()
        Dim pages As New List(Of String), firstOnPage2 = "", sixth = "x", colour As Color, closed = False
        ' During a draw main1 (and main2) open the default instance, which is disposed on close
        ' and so opens anew each time.
        For round = 1 To 2
            OnScreen(Of hyo_kazu)(Sub() BBINGO7.My.MyProject.Forms.hyo_kazu.ShowDialog(),
                     Sub(f)
                         pages.Add(f.LB1.Text)
                         Raise(f, New KeyEventArgs(Keys.Space))
                         pages.Add(f.LB1.Text)
                         firstOnPage2 = Cell(f, 0).Text
                         sixth = Cell(f, 5).Text & Frame(f, 5).Visible
                         colour = Frame(f, 4).BackColor
                         ' Space on the last page closes.
                         Raise(f, New KeyEventArgs(Keys.Space))
                         closed = f.IsDisposed
                     End Sub)
        Next
        Assert.Equal({" 25回中 1- 20回を表示中 ", " 25回中 21- 25回を表示中 ",
                      " 25回中 1- 20回を表示中 ", " 25回中 21- 25回を表示中 "}, pages)
        Assert.Equal("1021", firstOnPage2)
        Assert.Equal("False", sixth)
        Assert.Equal(ColorTranslator.FromWin32(K_COL(Jundat(25))), colour)
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub WinnerMarkIsSavedAndCanBeUndone()
        Dim menu = SetUp(2, {1500L, 1600L, 1700L})
        WinnerCK = True
        Dim marked = "x", frameKept = False, pastEnd = "", afterUndo = ""
        Dim left As New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0)
        OnScreen(Of hyo_kazu)(AddressOf menu.MN002.PerformClick,
                 Sub(f)
                     Raise(Cell(f, 1), left)
                     marked = Cell(f, 1).Text
                     frameKept = Frame(f, 1).Visible
                     ' A cell past the last draw takes no click.
                     Raise(Cell(f, 3), left)
                     pastEnd = Cell(f, 3).Text
                 End Sub)
        DataGetNM()
        Assert.Equal("", marked)
        Assert.True(frameKept)
        Assert.Equal("", pastEnd)
        Assert.True(PDone(2))
        Assert.False(PDone(1) Or PDone(3) Or PDone(4))
        Assert.Equal(3L, DataGetNM() - 1)
        ' A second click asks, and Yes unmarks.
        Ui.Answering(DialogResult.Yes)
        OnScreen(Of hyo_kazu)(AddressOf menu.MN002.PerformClick,
                 Sub(f)
                     Raise(Cell(f, 1), left)
                     afterUndo = Cell(f, 1).Text
                 End Sub)
        menu.Close()
        Assert.Contains("当選者の解除確認: 解除しますか？", Ui.Messages)
        Assert.Equal("1600", afterUndo)
        DataGetNM()
        Assert.False(PDone(2))
    End Sub
End Class
