Imports BBINGO7

''' <summary>設定1 > 除外数 (bbb_rmv): numbers the draws leave out, kept in ExtNum and saved by DataSet.</summary>
Public Class BbbRmvTests

    ''' <summary>Saves a draw type and range, then opens the dialog as the menu does (its Load reads them).</summary>
    Private Shared Function Open(type As Short, first As Long, last As Long) As bbb_rmv
        Ui.Answering(DialogResult.Yes)
        KanKyouInit()
        TyuSyu = type
        If type = 1 Then
            K_TA1 = first
            K_TA2 = last
        Else
            K_TB1 = first
            K_TB2 = last
        End If
        DataSet()
        Dim f As New bbb_rmv()
        f.Show()
        Ui.Pump()
        Return f
    End Function

    Private Shared Sub Add(f As bbb_rmv, text As String)
        f.TXT1.Text = text
        f.CmdAdd.PerformClick()
        Ui.Pump(10)
    End Sub

    <Fact>
    Public Sub RegisteredNumbersAreSavedAndShownAgain()
        Dim f = Open(2, 10, 20)
        Add(f, "12")
        Add(f, "15")
        Add(f, "18")
        ' 18 is taken out again before saving.
        f.LIST1.SelectedIndex = 2
        f.CmdDel.PerformClick()
        Assert.Equal("2 / 200", f.LB1.Text)
        Ui.Answering(DialogResult.Yes)
        f.CmdUpd.PerformClick()
        Ui.Pump()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("登録しました！"))
        Assert.True(f.IsDisposed)

        ExtNumSuu = 0
        ExtNum(1) = 0
        ExtNum(3) = 99
        DataRead()
        Assert.Equal(2, ExtNumSuu)
        Assert.Equal(12, ExtNum(1))
        Assert.Equal(15, ExtNum(2))
        Assert.Equal(0, ExtNum(3))

        Dim again As New bbb_rmv()
        again.Show()
        Ui.Pump()
        Assert.Equal({"12", "15"}, again.LIST1.Items.Cast(Of String)().ToArray())
        Assert.Equal("2 / 200", again.LB1.Text)
        again.Close()
    End Sub

    <Fact>
    Public Sub NumbersOutsideTheTypesRangeAndA201stAreRefused()
        ' Number range 10..20: 25 is refused and the box gets its earlier text back.
        Dim f = Open(2, 10, 20)
        Ui.Answering()
        Add(f, "25")
        Assert.Contains(Ui.Messages, Function(m) m.Contains("範囲外の数字です！(10-20)"))
        Assert.Equal(0, f.LIST1.Items.Count)
        Assert.Equal("", f.TXT1.Text)
        Add(f, "20")
        Assert.Equal(1, f.LIST1.Items.Count)
        f.Close()

        ' Bingo uses its own range 1..75.
        f = Open(1, 1, 75)
        Ui.Answering()
        Add(f, "76")
        Add(f, "75")
        Assert.Single(Ui.Messages)
        Assert.Equal(1, f.LIST1.Items.Count)
        f.Close()

        ' 200 numbers fill ExtNum; the 201st is refused.
        f = Open(2, 1000, 9999)
        Ui.Answering()
        For n = 1000 To 1199
            Add(f, CStr(n))
        Next
        Assert.Empty(Ui.Messages)
        Add(f, "1200")
        Assert.Contains(Ui.Messages, Function(m) m.Contains("200個まで"))
        Assert.Equal("200 / 200", f.LB1.Text)
        f.Close()
    End Sub
End Class
