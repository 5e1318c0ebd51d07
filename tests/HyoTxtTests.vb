Imports BBINGO7

''' <summary>The external-data results screen hyo_txt (ゲーム > 当り表示 for draw type 3).</summary>
Public Class HyoTxtTests

    ''' <summary>The menu, a three-row two-column CSV as the external data, and draws of the given
    ''' rows saved in KAZKAZ.REC as a draw screen saves them.</summary>
    Private Shared Function SetUp(rows As Long()) As bmenu
        Ui.Answering()
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        KanKyouInit()
        Dim csv = Path.Combine(Path.GetTempPath(), "bbingo7-hyo_txt.csv")
        File.WriteAllLines(csv, {"佐藤,営業部", "鈴木,総務部", "高橋,開発部"})
        TyuSyu = 3
        RcsvFl = csv
        RcsvRetu = 2
        MojiKind = 0
        ' The loaders refuse a file with fewer rows than prizes: three prizes for the three rows.
        For t = 0 To 11
            K_HON(t) = If(t < 3, 1, 0)
        Next
        DataSet()
        DataRead()
        FileInit()
        For i = 1 To rows.Length
            DataPutNM(rows(i - 1), i)
        Next
        Return menu
    End Function

    ''' <summary>Opens the screen from the menu, runs look on it and closes both.</summary>
    Private Shared Sub OnScreen(menu As bmenu, look As Action(Of hyo_txt))
        Ui.OnScreen(Of hyo_txt)(Sub()
                                    menu.MN002.PerformClick()
                                    menu.Close()
                                End Sub, look)
    End Sub

    <Fact>
    Public Sub MenuShowsTheDrawnRowsNames()
        Dim menu = SetUp({3, 1})
        WinnerCK = True
        Dim texts As New List(Of String), colours As New List(Of Color), label = "", marked = "x"
        OnScreen(menu, Sub(f)
                           For i = 0 To 2
                               texts.Add(f.Controls("LBN" & i).Text)
                               colours.Add(If(f.Controls("SHP" & i).Visible, f.Controls("SHP" & i).BackColor, Color.Empty))
                           Next
                           label = f.LB1.Text
                           ' With WinnerCK a left click on a cell marks the draw as a winner.
                           Raise(f.Controls("LBN1"), New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                           marked = f.Controls("LBN1").Text
                       End Sub)
        ' The menu reloaded the CSV before opening the screen.
        Assert.Equal(3, LCOUNT)
        Assert.Equal({"高橋" & vbCrLf & "開発部", "佐藤" & vbCrLf & "営業部", ""}, texts)
        Assert.Equal({ColorTranslator.FromWin32(K_COL(Jundat(1))), ColorTranslator.FromWin32(K_COL(Jundat(2))), Color.Empty}, colours)
        Assert.Equal(" 2回中 1- 2回を表示中 ", label)
        Assert.Equal("", marked)
        DataGetNM()
        Assert.True(PDone(2))
        Assert.False(PDone(1))
    End Sub

    <Fact>
    Public Sub RowPastTheFilesEndShowsAnEmptyCell()
        ' Row 5 was drawn from a longer file; the file now holds three rows.
        Dim menu = SetUp({2, 5})
        Dim texts As New List(Of String), framed = False
        OnScreen(menu, Sub(f)
                           texts.Add(f.Controls("LBN0").Text)
                           texts.Add(f.Controls("LBN1").Text)
                           framed = f.Controls("SHP1").Visible
                       End Sub)
        Assert.Equal({"鈴木" & vbCrLf & "総務部", ""}, texts)
        Assert.True(framed)
        Assert.DoesNotContain(Ui.Messages, Function(m) m.Contains("データが不正です"))
    End Sub
End Class
