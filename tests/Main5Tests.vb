Imports System.Text
Imports BBINGO7

''' <summary>ゲーム > プレイ with external data (TyuSyu 3): bmenu loads the CSV and opens main5.</summary>
Public Class Main5Tests

    Private Shared ReadOnly Names As String() = {"佐藤 太郎", "鈴木 花子", "高橋 一郎", "田中 美咲", "伊藤 健太", "渡辺 さくら",
                                                 "山本 翔", "中村 愛", "小林 大輔", "加藤 結衣", "吉田 蓮", "山田 陽菜"}

    ''' <summary>Writes rows "name,table[,fixed tier]" and saves settings for a quick external-data draw.</summary>
    Private Shared Sub Prepare(rows As Integer, enc As Encoding, hon As Integer(), Optional fixedRow As Integer = 0)
        Dim csv = Path.Combine(AppDir, "main5test.csv")
        Dim lines = Enumerable.Range(1, rows).Select(Function(i) Names(i - 1) & ",第" & i & "テーブル" &
                                                         If(fixedRow > 0, "," & If(i = fixedRow, 1, 0), ""))
        File.WriteAllText(csv, String.Join(vbCrLf, lines) & vbCrLf, enc)
        Ui.Answering()
        ' Sizes and font sizes follow the screen, which bmenu_Load reads.
        Gam_W = GetSystemMetrics(0)
        Gam_H = GetSystemMetrics(1)
        KanKyouInit()
        TyuSyu = 3
        RcsvFl = csv
        RcsvRetu = If(fixedRow > 0, 3, 2)
        MojiKind = If(enc Is Encoding.Unicode, 1, 0)
        StartMOJI1 = "スタート"
        StartAst = False
        For t = 0 To 11
            K_HON(t) = If(t < hon.Length, hon(t), 0)
            K_DIS(t) = 1
            L_DIS(t) = 1
        Next
        ' No waits, reach effects, flashes or holds: each press is one short draw.
        StpTime = 0
        HyoFlz = 0
        StpChk = False
        ReachNo = 0
        Stpfrs = 0
        SndUse = False
        DataSet()
        FileInit()
        FileInit_BOZ()
        Array.Clear(Ninum, 0, Ninum.Length)
    End Sub

    Private Shared Sub Press(f As main5)
        f.AllControl_MouseDown(f, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>Plays through the menu; drive runs on the open main5 (Nothing if it never opened).</summary>
    Private Shared Sub PlayFromMenu(drive As Action(Of main5))
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        Ui.OnScreen(Of main5)(AddressOf menu.MN001.PerformClick, drive)
        menu.Close()
    End Sub

    <Fact>
    Public Sub PlayDrawsRowsFromTheLoadedCsvAndRecordsThem()
        Prepare(12, New UTF8Encoding(False), {1, 2, 3})
        Dim idle As String = Nothing
        Dim shown As New List(Of String)
        PlayFromMenu(Sub(f)
                         idle = f.LB1.Text
                         For i = 1 To 2
                             Press(f)
                             shown.Add(f.LB1.Text & "/" & f.LB2.Text)
                         Next
                     End Sub)
        Assert.Equal("スタート", idle)
        Assert.Equal(12, LCOUNT)
        Assert.Equal(3, DataGetNM())
        ' The row shown is the row recorded, and it is not drawn again.
        Assert.InRange(Predat(1), 1, 12)
        Assert.NotEqual(Predat(1), Predat(2))
        Assert.Equal({Names(Predat(1) - 1) & "/第" & Predat(1) & "テーブル",
                      Names(Predat(2) - 1) & "/第" & Predat(2) & "テーブル"}, shown.ToArray())
    End Sub

    <Fact>
    Public Sub FixedRowIsDrawnForItsTierOnly()
        ' UTF-16 file (Unicode type); row 2 has 1 in its third column: it belongs to 1等, the
        ' last slot, so the two 2等 draws must take rows 1 and 3.
        Prepare(3, Encoding.Unicode, {1, 2}, fixedRow:=2)
        Assert.Equal(1, XdataR(1, RcsvRetu))
        Assert.Equal(1, NiniSousuu)
        ' 初期化: after each draw the idle text comes back.
        StartAst = True
        DataSet()
        Dim f As New main5()
        f.Show()
        Ui.Pump()
        For i = 1 To 3
            Press(f)
        Next
        Assert.Equal("スタート", f.LB1.Text)
        f.Close()
        Assert.Equal(4, DataGetNM())
        Assert.Equal({1L, 3L}, {Predat(1), Predat(2)}.OrderBy(Function(x) x).ToArray())
        Assert.Equal(2, Predat(3))
        ' A later file without the tier column keeps no fixed row of this one.
        File.WriteAllText(RcsvFl, "a,b" & vbCrLf & "c,d" & vbCrLf & "e,f" & vbCrLf, Encoding.Unicode)
        XdataR(1, 2)
        Assert.Equal(0, NiniSousuu)
    End Sub

    <Fact>
    Public Sub InstagramConversionWritesItsOwnFileAndLeavesTheDataFile()
        Prepare(3, New UTF8Encoding(False), {1})
        Dim before = File.ReadAllText(RcsvFl)
        Dim insta = Path.Combine(AppDir, "insta.txt")
        File.WriteAllText(insta, String.Join(vbCrLf, {"フォロワー", "x", "user1", "名前1", "フォロワー", "x", "user2", "名前2"}), Encoding.Unicode)
        Assert.Equal(1L, DataReadInstagram(1, insta))
        Assert.Equal(before, File.ReadAllText(RcsvFl))
        Assert.Equal("user1,名前1" & vbCrLf & "user2,名前2", File.ReadAllText(Path.Combine(AppDir, "instagram.csv")))
    End Sub

    <Fact>
    Public Sub TooFewRowsForThePrizesStopThePlay()
        Prepare(3, New UTF8Encoding(False), {1, 2, 2})
        Dim opened = False
        PlayFromMenu(Sub(f) opened = True)
        Assert.False(opened)
        Assert.Contains(Ui.Messages, Function(m) m.Contains("外部データ数が当たりの設定数に足りません"))
        Assert.Equal(1, DataGetNM())
    End Sub

    <Fact>
    Public Sub EveryLineHoldsTheTextItShowsWhateverCameBefore()
        ' Latin idle lines, a Japanese-only row, idle again, then a row of Latin letters and digits
        ' (fixed to 1等, the last slot). Mono draws nothing of a line taller than its label, and a
        ' label's preferred height depends on its text.
        Prepare(2, New UTF8Encoding(False), {1, 1}, fixedRow:=2)
        File.WriteAllText(RcsvFl, "山田太郎,営業部,0" & vbCrLf & "Room 42,ABC123,1" & vbCrLf)
        StartMOJI1 = "READY1"
        StartMOJI2 = "READY2"
        StartAst = True
        HyoFlz = 1
        NDataR(1, RcsvRetu)
        DataSet()
        Dim f As New main5()
        Dim cut As New List(Of String)
        Using watch As New Timer With {.Interval = 20}
            AddHandler watch.Tick, Sub()
                                       For Each l In {f.LB1, f.LB2}
                                           If l.Visible AndAlso l.Height < l.PreferredHeight Then cut.Add(l.Text)
                                       Next
                                   End Sub
            watch.Start()
            f.Show()
            Ui.Pump()
            Press(f)
            Ui.Pump()
            Press(f)
            Ui.Pump()
        End Using
        f.Close()
        Assert.Equal({1L, 2L}, {Predat(1), Predat(2)})
        Assert.Empty(cut.Distinct())
    End Sub

    <Fact>
    Public Sub RetryKeepsTheReplacedRowAndNeverDrawsItAgain()
        Prepare(3, New UTF8Encoding(False), {2})
        PlayFromMenu(Sub(f)
                         Press(f)
                         ' z: the next draw redraws slot 1.
                         Raise(f, New KeyEventArgs(Keys.Z))
                         Press(f)
                     End Sub)
        Dim replaced = BozDat(1)
        ' A restart holds none of it until the draw screen reads BOZBOZ.REC.
        BozMaxNm = 0
        PlayFromMenu(AddressOf Press)
        Assert.Equal(2L, DataGetBoz())
        Assert.Equal(replaced, BozDat(1))
        Assert.Equal(NowAtari(1), BozNM(1))
        Assert.Equal(6L, replaced + Predat(1) + Predat(2))
    End Sub
End Class
