Imports System.Drawing.Printing
Imports System.Reflection
Imports BBINGO7

''' <summary>ツール (log output, bingo-sheet printing) and ヘルプ > ヘルプ.</summary>
Public Class ToolsTests

    ''' <summary>
    ''' Puts the README's ComSpec stand-in in place and an xdg-open first on PATH that writes the
    ''' file it is handed into the returned record file.
    ''' </summary>
    Private Shared Function RecordOpener() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "bbingo7-opener")
        Directory.CreateDirectory(dir)
        Dim record = Path.Combine(dir, "opened.txt")
        File.Delete(record)
        Dim opener = Path.Combine(dir, "xdg-open")
        File.WriteAllText(opener, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & record & "'" & vbLf)
        Process.Start("chmod", "+x " & opener).WaitForExit()
        Dim pathVar = Environment.GetEnvironmentVariable("PATH")
        If Not pathVar.StartsWith(dir & ":") Then Environment.SetEnvironmentVariable("PATH", dir & ":" & pathVar)
        Environment.SetEnvironmentVariable("ComSpec", Path.GetFullPath(Path.Combine(AppDir, "..", "..", "..", "stubs", "cmd")))
        Return record
    End Function

    Private Shared Function Opened(record As String) As String
        Dim until = Now.AddSeconds(10)
        Do While Not File.Exists(record) AndAlso Now < until
            Ui.Pump(100)
        Loop
        Return If(File.Exists(record), File.ReadAllText(record), "")
    End Function

    ''' <summary>Sets up a fresh game of the given type with its record files.</summary>
    Private Shared Sub NewGame(type As Short)
        KanKyouInit()
        TyuSyu = type
        DataSet()
        DataRead()
        FileInit()
        FileInit_BOZ()
    End Sub

    ''' <summary>Opens ツール > ログ出力 as bmenu does and presses 出力 (answering Yes).</summary>
    Private Shared Function OutputLog() As String()
        Dim log As New bin_out()
        log.Show()
        Ui.Answering(DialogResult.Yes)
        log.CmdOut.PerformClick()
        Dim csv = log.TXT1.Text.Replace("\", "/")
        log.Close()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("出力しました"))
        Return File.ReadAllLines(csv)
    End Function

    <Fact>
    Public Sub LogWritesNumberRangeDrawsAndOpensTheCsv()
        Ui.Answering()
        KanKyouInit()
        DataRead()
        ' A first start's GameChek builds both record files, so the log opens on a new machine.
        File.Delete(Path.Combine(AppDir, "KAZKAZ.REC"))
        File.Delete(Path.Combine(AppDir, "BOZBOZ.REC"))
        GameChek()
        Assert.True(File.Exists(Path.Combine(AppDir, "BOZBOZ.REC")))
        DataPutNM(1234, 1)
        DataPutNM(5678, 2)
        WinnerSet(1, True)

        Dim lines = OutputLog()
        Assert.Equal(2, lines.Length)
        Assert.StartsWith("1,1234,""５等"",""*"",", lines(0))
        Assert.StartsWith("2,5678,""５等"",""-"",", lines(1))

        ' 開く hands the CSV to the desktop's opener.
        Dim record = RecordOpener()
        Dim log As New bin_out()
        log.Show()
        log.CmdGo.PerformClick()
        Assert.Equal(Path.Combine(AppDir, "bbinlog.csv"), Opened(record))
        ' A path with no file is named in a message.
        log.TXT1.Text = Path.Combine(AppDir, "nolog.csv")
        log.CmdGo.PerformClick()
        log.Close()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("nolog.csv"))
    End Sub

    <Fact>
    Public Sub LogWritesExternalDataColumnsAndImageNamesWithBonusRows()
        Ui.Answering()
        NewGame(3)
        RcsvRetu = 2
        Oname1(3) = "山田" : Oname2(3) = "総務部"
        Oname1(4) = "佐藤" : Oname2(4) = "営業部"
        DataPutNM(3, 1)
        DataPutBoz(4, 7)
        Dim lines = OutputLog()
        Assert.StartsWith("1,""山田"",""総務部"",""５等"",""-"",", lines(0))
        Assert.StartsWith("1001,""佐藤"",""営業部"",7,", lines(1))

        ' Images: the names come from GNAME.TXT beside the exe.
        NewGame(4)
        File.WriteAllLines(Path.Combine(AppDir, "GNAME.TXT"), {"a.png", "b.png", "c.png"})
        DataPutNM(2, 1)
        DataPutBoz(3, 1)
        lines = OutputLog()
        Assert.StartsWith("1,2,""b.png"",""５等"",""-"",", lines(0))
        Assert.StartsWith("1001,3,""c.png"",1,", lines(1))
    End Sub

    <Fact>
    Public Sub BingoSheetsPrintAsPdfPagesWithColumnNumbers()
        Ui.Answering(DialogResult.Yes)
        KanKyouInit()
        ' cups-pdf writes each job as a PDF in the user's ~/PDF.
        Dim pdfDir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' A new scheduler numbers its jobs from 1 again, and cups-pdf then overwrites job_1.pdf: count by time.
        Dim since = Now.AddSeconds(-1)
        Dim printed = Function() If(Directory.Exists(pdfDir), Directory.GetFiles(pdfDir, "*.pdf").Count(Function(f) File.GetLastWriteTime(f) >= since), 0)
        Dim sheet As New bin_prn()
        sheet.Show()
        sheet.TXT2.Text = "2"
        sheet.CmdPrn.PerformClick()
        Dim until = Now.AddSeconds(60)
        Do While printed() < 2 AndAlso Now < until
            Ui.Pump(200)
        Loop
        Assert.Contains(Ui.Messages, Function(m) m.Contains("出力しますか？ (2部)"))
        Assert.Equal(2, printed())
        ' The last printed sheet: column c holds 15c+1 to 15c+15, with no number twice.
        Dim cells = CType(GetType(bin_prn).GetField("PPDAT", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(sheet), Integer())
        For i = 0 To 24
            Assert.InRange(cells(i), 15 * (i Mod 5) + 1, 15 * (i Mod 5) + 15)
        Next
        Assert.Equal(25, cells.Distinct().Count())

        ' The fully random sheet in two-up layout takes any 25 numbers of 1 to 75, drawn the same way
        ' as the preview draws a page.
        sheet.OP2.Checked = True
        sheet.OP4.Checked = True
        ' A blank margin counts as 0.
        sheet.TXT3.Text = ""
        Using page As New Bitmap(827, 1169), g = Graphics.FromImage(page)
            GetType(bin_prn).GetMethod("pd_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sheet,
                {Nothing, New PrintPageEventArgs(g, New Rectangle(100, 100, 627, 969), New Rectangle(0, 0, 827, 1169), Nothing)})
        End Using
        Assert.All(cells, Sub(n) Assert.InRange(n, 1, 75))
        Assert.Equal(25, cells.Distinct().Count())
        Assert.False(cells.Select(Function(n, i) (n - 1) \ 15 = i Mod 5).All(Function(inColumn) inColumn))
        sheet.Close()
    End Sub

    <Fact>
    Public Sub HelpHandsBb7PdfToTheOpener()
        Ui.Answering()
        Dim record = RecordOpener()
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        menu.MN501.PerformClick()
        Dim target = Opened(record)
        menu.Close()
        Assert.Equal(Path.Combine(AppDir, "Bb7.pdf"), target)
        Assert.True(File.Exists(target))
        Assert.DoesNotContain(Ui.Messages, Function(m) m.Contains("ヘルプファイルが見つかりません"))
    End Sub
End Class
