''' <summary>
''' Exports draw results held in shared arrays to a comma-separated log file, and lets the user
''' choose, write and open that file. On load the form takes two row counts and shows the
''' LogFileName path in TXT1. CmdSer may replace that path. CmdOut picks one of four writers by
''' TyuSyu, then stores the path back into LogFileName and calls DataSet again. Each writer uses the
''' legacy Write/WriteLine file calls, and mode 4 first fills Gname from GNAME.TXT; CmdGo opens the
''' written file with its associated program.
''' </summary>
Public Class bin_out
    Dim DataSuu As Long
    Dim BozDataSuu As Long

    Private Sub bin_out_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    Private Sub bin_out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DataSet runs before the counts are read here, and CmdOut calls it again after each
        ' export.
        Call DataSet()

        ' Both counts are one less than the getters return and stay fixed while the form is open;
        ' e.g. DataGetNM() returning 11 makes the writers emit rows 1 to 10, and a return of 1 or
        ' less leaves the loop empty.
        DataSuu = DataGetNM() - 1
        BozDataSuu = DataGetBoz() - 1
        TXT1.Text = LogFileName

    End Sub

    Private Sub DataOut1()
        Dim FILENO As Integer
        FILENO = FreeFile()

        On Error GoTo W_Err

        FileClose(FILENO)
        ' Output mode creates the file or truncates an existing one, so an earlier log at this
        ' path is replaced.
        FileOpen(FILENO, TXT1.Text, OpenMode.Output)

        Dim RowNMb As Long

        ' Each row is the row number, the Predat value, then PlayTime in the current culture's
        ' long time and long date patterns; Write adds a comma after each field and quotes
        ' strings, and WriteLine ends the row.
        For RowNMb = 1 To DataSuu
            Write(FILENO, RowNMb)
            Write(FILENO, Predat(RowNMb))
            Write(FILENO, Format(PlayTime(RowNMb), "Long Time"))
            WriteLine(FILENO, Format(PlayTime(RowNMb), "Long Date"))
        Next
        FileClose(FILENO)
        Dim ANS As Short
        ANS = MsgBox("出力しました！", MsgBoxStyle.Information, "処理の完了")

        Exit Sub
' Any failure from opening to the last write ends here; the error is shown and the file closed,
' and since it is handled here the caller carries on normally.
W_Err:
        ANS = MsgBox("作成できません！(CSV)" + Chr(13) + Chr(10) + Err.Description, MsgBoxStyle.Critical, "出力エラー")
        FileClose(FILENO)
    End Sub
    Private Sub DataOut2()
        Dim FILENO As Integer
        FILENO = FreeFile()

        On Error GoTo W_Err

        FileClose(FILENO)
        FileOpen(FILENO, TXT1.Text, OpenMode.Output)

        Dim RowNMb As Long
        For RowNMb = 1 To DataSuu
            Write(FILENO, RowNMb)
            Write(FILENO, Predat(RowNMb))
            Write(FILENO, K_NAM(Jundat(RowNMb)))
            ' A true PDone entry is written as * and a false one as -, so this column always holds
            ' one character.
            If PDone(RowNMb) = True Then
                Write(FILENO, "*")
            Else
                Write(FILENO, "-")
            End If
            Write(FILENO, Format(PlayTime(RowNMb), "Long Time"))
            WriteLine(FILENO, Format(PlayTime(RowNMb), "Long Date"))
        Next
        FileClose(FILENO)
        Dim ANS As Short
        ANS = MsgBox("出力しました！", MsgBoxStyle.Information, "処理の完了")

        Exit Sub
W_Err:
        ANS = MsgBox("作成できません！(CSV)" + Chr(13) + Chr(10) + Err.Description, MsgBoxStyle.Critical, "出力エラー")
        FileClose(FILENO)
    End Sub


    Private Sub DataOut3()
        Dim FILENO As Integer
        FILENO = FreeFile()

        On Error GoTo W_Err

        FileClose(FILENO)
        FileOpen(FILENO, TXT1.Text, OpenMode.Output)

        Dim RowNMb As Long
        For RowNMb = 1 To DataSuu
            Write(FILENO, RowNMb)
            Write(FILENO, Oname1(Predat(RowNMb)))
            ' RcsvRetu adds at most one extra column: Oname2 for 2 or 3, Odata1 for 4, Odata2 for
            ' 5, none otherwise; e.g. with 1 each main row has six fields, with 4 it has seven.
            If RcsvRetu = 2 Or RcsvRetu = 3 Then
                Write(FILENO, Oname2(Predat(RowNMb)))
            End If
            If RcsvRetu = 4 Then
                Write(FILENO, Odata1(Predat(RowNMb)))
            End If
            If RcsvRetu = 5 Then
                Write(FILENO, Odata2(Predat(RowNMb)))
            End If
            Write(FILENO, K_NAM(Jundat(RowNMb)))
            If PDone(RowNMb) = True Then
                Write(FILENO, "*")
            Else
                Write(FILENO, "-")
            End If
            Write(FILENO, Format(PlayTime(RowNMb), "Long Time"))
            WriteLine(FILENO, Format(PlayTime(RowNMb), "Long Date"))
        Next
        ' The Boz rows follow, numbered RowNMb + 1000 (the third is 1003); they carry BozNM
        ' instead of the K_NAM name and have no done mark.
        For RowNMb = 1 To BozDataSuu
            Write(FILENO, RowNMb + 1000)
            Write(FILENO, Oname1(BozDat(RowNMb)))
            If RcsvRetu = 2 Or RcsvRetu = 3 Then
                Write(FILENO, Oname2(BozDat(RowNMb)))
            End If
            If RcsvRetu = 4 Then
                Write(FILENO, Odata1(BozDat(RowNMb)))
            End If
            If RcsvRetu = 5 Then
                Write(FILENO, Odata2(BozDat(RowNMb)))
            End If
            Write(FILENO, BozNM(RowNMb))
            Write(FILENO, Format(BozPlayTime(RowNMb), "Long Time"))
            WriteLine(FILENO, Format(BozPlayTime(RowNMb), "Long Date"))
        Next
        FileClose(FILENO)
        Dim ANS As Short
        ANS = MsgBox("出力しました！", MsgBoxStyle.Information, "処理の完了")

        Exit Sub
W_Err:
        ANS = MsgBox("作成できません！(CSV)" + Chr(13) + Chr(10) + Err.Description, MsgBoxStyle.Critical, "出力エラー")
        FileClose(FILENO)
    End Sub

    Private Sub DataOut4()
        Dim FILENO As Integer
        FILENO = FreeFile()

        On Error GoTo W_Err

        FileClose(FILENO)
        FileOpen(FILENO, TXT1.Text, OpenMode.Output)

        Dim RowNMb As Long
        For RowNMb = 1 To DataSuu
            Write(FILENO, RowNMb)
            Write(FILENO, Predat(RowNMb))
            ' Gname is indexed by the Predat value, so it relies on GnameRead having run first, as
            ' CmdOut arranges.
            Write(FILENO, Gname(Predat(RowNMb)))
            Write(FILENO, K_NAM(Jundat(RowNMb)))
            If PDone(RowNMb) = True Then
                Write(FILENO, "*")
            Else
                Write(FILENO, "-")
            End If
            Write(FILENO, Format(PlayTime(RowNMb), "Long Time"))
            WriteLine(FILENO, Format(PlayTime(RowNMb), "Long Date"))
        Next
        For RowNMb = 1 To BozDataSuu
            Write(FILENO, RowNMb + 1000)
            Write(FILENO, BozDat(RowNMb))
            Write(FILENO, Gname(BozDat(RowNMb)))
            Write(FILENO, BozNM(RowNMb))
            Write(FILENO, Format(BozPlayTime(RowNMb), "Long Time"))
            WriteLine(FILENO, Format(BozPlayTime(RowNMb), "Long Date"))
        Next
        FileClose(FILENO)
        Dim ANS As Short
        ANS = MsgBox("出力しました！", MsgBoxStyle.Information, "処理の完了")

        Exit Sub
W_Err:
        ANS = MsgBox("作成できません！(CSV)" + Chr(13) + Chr(10) + Err.Description, MsgBoxStyle.Critical, "出力エラー")
        FileClose(FILENO)
    End Sub
    Private Sub CmdSer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSer.Click

        Dim SaveFileDialog1 As New SaveFileDialog()

        ' ダイアログボックスを開く
        SaveFileDialog1.Title = "ログファイルの保存"
        ' GetDirectoryName is only called for a non-empty path, and the suggested name is always
        ' bbinlog.csv whatever the current path is.
        If TXT1.Text <> "" Then SaveFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(TXT1.Text)
        SaveFileDialog1.FileName = "bbinlog.csv"
        SaveFileDialog1.Filter = "csv files (*.csv)|*.csv|txt files (*.txt)|*.txt"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.ShowHelp = True
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.AddExtension = True

        ' A chosen path only changes TXT1; LogFileName takes it later, in CmdOut after output.
        If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            MessageBox.Show(SaveFileDialog1.FileName)
            TXT1.Text = SaveFileDialog1.FileName
        End If

        SaveFileDialog1.Dispose()
    End Sub

    Private Sub CmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOut.Click
        On Error GoTo W_Err

        Dim Syu$
        ' The label only feeds the confirmation text; an unknown TyuSyu gives an empty label, and
        ' the second Select then writes nothing.
        Select Case TyuSyu
            Case 1
                Syu = "ビンゴ"
            Case 2
                Syu = "抽選-数字範囲"
            Case 3
                Syu = "抽選-外部データ"
            Case 4
                Syu = "抽選-取込画像"
            Case Else
                Syu = ""
        End Select

        Dim ANS As Short
        ANS = MsgBox(Syu + "の抽選結果をＣＳＶに出力します。" + Chr(13) + Chr(10) + "実行しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
        ' Any answer but Yes cancels without saving the path.
        If ANS <> vbYes Then Exit Sub

        Select Case TyuSyu
            'ビンゴ
            Case 1
                Call DataOut1()
            Case 2
                Call DataOut2()
            Case 3
                Call DataOut3()
            Case 4
                ' GnameRead handles its own errors, so DataOut4 still runs with whatever Gname
                ' held if GNAME.TXT is missing or unreadable.
                Call GnameRead()
                Call DataOut4()
        End Select

        ' This runs after any writer returns, even one that reported its own error, because those
        ' errors never reach W_Err here.
        LogFileName = TXT1.Text
        Call DataSet()
        Exit Sub

W_Err:
        ANS = MsgBox("CSV出力エラー！ " + Chr(13) + Chr(10) + Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ログ出力")
    End Sub

    Private Sub GnameRead()

        Dim FILENO As Integer
        Dim ItemX As Short
        Dim F_Name, GN_dsb As String

        FILENO = FreeFile()

        On Error GoTo W_Err
        GN_dsb = ""
        F_Name = My.Application.Info.DirectoryPath & "\GNAME.TXT"
        FileClose(FILENO)
        FileOpen(FILENO, F_Name, OpenMode.Input)
        ' Input reads one comma- or line-delimited field per call, so each field, not each line,
        ' fills the next Gname slot from index 1; DoEvents keeps the form responsive on long
        ' files.
        Do While Not EOF(FILENO)
            Input(FILENO, GN_dsb)
            ItemX = ItemX + 1
            Gname(ItemX) = GN_dsb
            Application.DoEvents()
        Loop
        FileClose(FILENO)
        Exit Sub
W_Err:
        FileClose(FILENO)
        Dim ANS As Short
        ANS = MsgBox("データが不正です！(GNAME.TXT)" + Chr(13) + Chr(10) + Err.Description, MsgBoxStyle.Critical)
    End Sub
    Private Sub CmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGo.Click
        If Not IO.File.Exists(TXT1.Text) Then
            MsgBox("ログファイルがありません!" + vbCrLf + TXT1.Text, MsgBoxStyle.Exclamation, "ファイルがない")
            Exit Sub
        End If
        ' start takes the empty quoted argument as the window title, so the quoted path is opened
        ' with its associated program; vbHide keeps the command window hidden.
        Shell(Environ("ComSpec") & " /c start """" """ & TXT1.Text & """", vbHide)

    End Sub
End Class
