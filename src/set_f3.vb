''' <summary>
''' A settings form for reading an external CSV file, which loads stored values into its controls,
''' lets the user pick a file and writes the choices back to shared variables. Load calls DataRead
''' before filling the controls, so the controls show the stored settings. The register button
''' copies the controls into RcsvFl, RcsvRetu, MojiKind, StartMOJI1 and StartMOJI2, then calls
''' DataSet. The test button runs a reader for the chosen text kind without saving, and another
''' button opens set_g3 modally with the current values.
''' </summary>
Public Class set_f3

    Private Sub set_f3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub set_f3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Call DataRead()
        TXT1.Text = RcsvFl

        ' Any stored value outside 1 to 5 selects OP2 and also resets RcsvRetu to 2 in memory, so
        ' a stored 0 shows as option 2.
        Select Case RcsvRetu
            Case 1
                OP1.Checked = True
            Case 2
                OP2.Checked = True
            Case 3
                OP3.Checked = True
            Case 4
                OP4.Checked = True
            Case 5
                OP5.Checked = True
            Case Else
                OP2.Checked = True
                RcsvRetu = 2
        End Select

        ' Only MojiKind 1 selects OX2; every other value shows OX1.
        Select Case MojiKind
            Case 1
                OX2.Checked = True
            Case Else
                OX1.Checked = True
        End Select

        TXT2.Font = New Font(GSCFontName, 11, FontStyle.Regular)
        TXT3.Font = New Font(GSCFontName, 11, FontStyle.Regular)

        TXT2.Text = StartMOJI1
        TXT3.Text = StartMOJI2

    End Sub

    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click

        Dim MyFileDialog As OpenFileDialog
        MyFileDialog = New OpenFileDialog

        With MyFileDialog

            '初期表示するディレクトリを指定する
            If TXT1.Text <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(TXT1.Text)

            '表示するファイルの種類を指定する
            .Filter = "csv files (*.csv)|*.csv"

            '「ファイルの種類」の最初のインデックスにする
            .FilterIndex = 1

            '前回開いたディレクトリを記憶する
            .RestoreDirectory = True

            'ダイアログを表示する
            If MyFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                'ファイル名を表示する
                TXT1.Text = MyFileDialog.FileName

            End If

        End With

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        Dim res As Short
        ' Any runtime error from here on, including one inside DataSet, jumps to error_flg, shows
        ' the error text and leaves the form open.
        On Error GoTo error_flg

        res = MsgBox("設定を登録しますか？", vbInformation + vbYesNo, "確認")
        ' Answering No returns before any shared value changes.
        If res <> vbYes Then
            Exit Sub
        End If

        RcsvFl = TXT1.Text
        TXT1.Text = RcsvFl

        ' The default of 2 applies when no column option is checked.
        RcsvRetu = 2
        If OP1.Checked = True Then RcsvRetu = 1
        If OP2.Checked = True Then RcsvRetu = 2
        If OP3.Checked = True Then RcsvRetu = 3
        If OP4.Checked = True Then RcsvRetu = 4
        If OP5.Checked = True Then RcsvRetu = 5

        If OX1.Checked = True Then MojiKind = 0
        If OX2.Checked = True Then MojiKind = 1

        ' The font notice is advisory only, and saving continues after it is closed.
        If MojiKind = 1 Then
            If GSCFontName <> "Segoe UI Symbol" Then
                Dim nn As Long
                nn = MsgBox("UNICODEの場合の使用フォントは" & vbCrLf & _
                            "「Segoe UI Symbol」をお勧めします。" & vbCrLf & _
                            "(設定3-画面)", vbInformation, "注意")
            End If
        End If

        StartMOJI1 = TXT2.Text
        StartMOJI2 = TXT3.Text

        ' DataSet runs after every shared value has been updated, so it sees the new settings.
        Call DataSet()

        res = MsgBox("登録しました！", vbInformation, "外部データ読込設定")
        Me.Close()

        Exit Sub

error_flg:
            res = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, vbExclamation, "外部データ読込設定")


    End Sub

    Private Sub CmdTST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTST.Click

        Dim MsC As Integer
        Dim kk As Long

        ' Unlike the register button, this sets no default, so with no option checked RcsvRetu
        ' keeps its earlier value; these assignments stay in memory and are not persisted.
        If OP1.Checked Then RcsvRetu = 1
        If OP2.Checked Then RcsvRetu = 2
        If OP3.Checked Then RcsvRetu = 3
        If OP4.Checked Then RcsvRetu = 4
        If OP5.Checked Then RcsvRetu = 5

        MsC = 0

        RcsvFl = TXT1.Text

        ' The text kind decides which reader runs: OX1 runs NDataR and OX2 runs XdataR, both with
        ' MsC set to 0.
        If OX1.Checked = True Then
            MojiKind = 0
            kk = NDataR(MsC, RcsvRetu)
        End If
        If OX2.Checked = True Then
            MojiKind = 1
            kk = XdataR(MsC, RcsvRetu)
        End If

        ' After the read, the range is set from 1 to K_THON and shown in bin_data's two text
        ' boxes.
        K_TC1 = 1
        K_TC2 = K_THON
        USENM = K_THON

        bin_data.TxtH1.Text = 1
        bin_data.TxtH2.Text = K_THON

    End Sub

    Private Sub CmdST5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdST5.Click

        If OP1.Checked Then RcsvRetu = 1
        If OP2.Checked Then RcsvRetu = 2
        If OP3.Checked Then RcsvRetu = 3
        If OP4.Checked Then RcsvRetu = 4
        If OP5.Checked Then RcsvRetu = 5

        StartMOJI1 = TXT2.Text
        StartMOJI2 = TXT3.Text

        ' The column and start strings are updated in memory only, so set_g3 sees them unsaved.
        set_g3.ShowDialog()


    End Sub
End Class
