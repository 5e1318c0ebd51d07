''' <summary>
''' A settings form for six sound file paths and three numeric values kept on bbinmain. On load it
''' calls bbinmain.DataRead and copies those values into the text boxes and numeric controls. The
''' register button writes them back and calls bbinmain.DataSet, but only after the user confirms.
''' Each browse button fills one path from a wave-file dialog, and each test button plays or stops
''' its own path in the background. The six Tstsnd flags record which test is playing; while one is
''' set, the other five test buttons do nothing, so only one preview runs at a time.
''' </summary>
Public Class bbb_snd

    ''' <summary>
    ''' Each flag is True from the moment its test button starts playback until that same button is
    ''' clicked again, and the button's label toggles along with it.
    ''' </summary>
    Dim Tstsnd1 As Boolean
    Dim Tstsnd2 As Boolean
    Dim Tstsnd3 As Boolean
    Dim Tstsnd4 As Boolean
    Dim Tstsnd5 As Boolean
    Dim Tstsnd6 As Boolean


    ''' <summary>
    ''' Dispose releases the form and its controls, so showing the dialog again needs a new
    ''' instance.
    ''' </summary>
    Private Sub bin_snd_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bin_snd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DataRead runs first so that the SND and AtaSlv values copied below are the stored ones
        ' rather than whatever the fields last held.
        Call bbinmain.DataRead()

        TXT1.Text = bbinmain.SND1
        TXT2.Text = bbinmain.SND2
        TXT3.Text = bbinmain.SND3
        TXT4.Text = bbinmain.SND4
        TXT5.Text = bbinmain.SND5
        TXT6.Text = bbinmain.SND6
        ' Every load clears the flags, so each test button starts in its play state.
        Tstsnd1 = False
        Tstsnd2 = False
        Tstsnd3 = False
        Tstsnd4 = False
        Tstsnd5 = False
        Tstsnd6 = False
        ' Each stored value must lie within its control's Minimum and Maximum, because
        ' NumericUpDown.Value rejects values outside that range.
        TXN1.Value = bbinmain.AtaSlv1
        TXN2.Value = bbinmain.AtaSlv2
        TXN3.Value = bbinmain.AtaSlv3
    End Sub

    Private Sub BT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT1.Click

        Dim openFD As New OpenFileDialog

        With openFD

            ' Opens the dialog in the current file's folder, e.g. C:\snd\a.wav opens in C:\snd; a
            ' blank box leaves the dialog's default folder.
            If TXT1.Text <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(TXT1.Text)
            .Filter = _
            "wav files (*.wav)|*.wav"

            .FilterIndex = 1
            ' RestoreDirectory puts the process's current directory back after the dialog closes.
            .RestoreDirectory = True

            ' Cancel leaves the text box as it was.
            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                TXT1.Text = openFD.FileName
            End If

        End With

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' The handler covers the conversions and DataSet; an error shows its description and keeps
        ' the form open, while any bbinmain fields assigned before the error keep their new
        ' values.
        On Error GoTo ErrorHandler

        Dim ret As Short

        ' MsgBox returns a MsgBoxResult, which is compared with vbYes after conversion to Short;
        ' any other answer skips saving.
        ret = CShort(MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認"))
        If ret = vbYes Then
            bbinmain.SND1 = TXT1.Text
            bbinmain.SND2 = TXT2.Text
            bbinmain.SND3 = TXT3.Text
            bbinmain.SND4 = TXT4.Text
            bbinmain.SND5 = TXT5.Text
            bbinmain.SND6 = TXT6.Text
            ' CShort rounds the Decimal Value to a whole number and raises an overflow error
            ' outside -32768..32767, which the handler reports.
            bbinmain.AtaSlv1 = CShort(TXN1.Value)
            bbinmain.AtaSlv2 = CShort(TXN2.Value)
            bbinmain.AtaSlv3 = CShort(TXN3.Value)
            ' DataSet runs only once all nine fields have been assigned from the controls.
            Call bbinmain.DataSet()
            ret = CShort(MsgBox("登録しました！", MsgBoxStyle.Information, "サウンド設定"))
            ' The form closes only after a successful save; answering No leaves it open with its
            ' edits.
            Me.Close()
            Exit Sub
        End If
        Exit Sub
ErrorHandler:
        ret = CShort(MsgBox("登録時エラー！ " & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "サウンド設定"))
    End Sub

    Private Sub BT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT2.Click
        Dim openFD As New OpenFileDialog

        With openFD

            If TXT2.Text <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(TXT2.Text)
            .Filter = _
            "wav files (*.wav)|*.wav"

            .FilterIndex = 1
            .RestoreDirectory = True

            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                TXT2.Text = openFD.FileName
            End If

        End With
    End Sub

    Private Sub CmdVol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVol.Click
        Dim retOLE As Object
        Dim msg1 As String
        Dim msg2 As String
        Dim msg3 As String
        Dim msg4 As String
        Dim ret As Long
        On Error GoTo ErrorHandler
        ' Shell starts the program named by bbinmain.VolSndNam and returns without waiting for it.
        ' If it cannot be started, the handler tells the user to adjust the volume through the
        ' control panel's sound settings.
        retOLE = Shell(bbinmain.VolSndNam, AppWinStyle.NormalFocus)
        Exit Sub
ErrorHandler:
        msg1 = "ﾎﾞﾘｭｰﾑの設定ができません！"
        msg2 = "ｺﾝﾄﾛｰﾙﾊﾟﾈﾙのｻｳﾝﾄﾞ、ｵｰﾃﾞｨｵﾃﾞﾊﾞｲｽで"
        msg3 = "ｼｽﾃﾑの音量を調節するで"
        msg4 = "詳細設定で調節してください。"
        ret = MsgBox(msg1 & vbNewLine & msg2 & vbNewLine & msg3 & vbNewLine & msg4, MsgBoxStyle.Exclamation, "ボリューム設定")
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub TS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS1.Click
        ' A path that does not play (empty, missing, not a wave file) is named in a message.
        On Error GoTo TsErr
        ' Another slot's active test blocks this click; for example, with Tstsnd3 True, clicking
        ' TS1 returns at once, and TS3 must be clicked first to stop its sound.
        If Tstsnd2 Or Tstsnd3 Or Tstsnd4 Or Tstsnd5 Or Tstsnd6 Then
            Exit Sub
        Else
            If Tstsnd1 = False Then
                ' Background mode returns immediately, so the form stays responsive. The flag
                ' stays True until this button is clicked again, even after the sound has
                ' finished.
                My.Computer.Audio.Play(TXT1.Text, AudioPlayMode.Background)
                ' The flag is set only after Play returns, so if Play raises an error the flag
                ' stays False and the button keeps its test label.
                Tstsnd1 = True
                TS1.Text = "ストップ(&G)"
            Else
                ' Audio.Stop ends whatever My.Computer.Audio is playing, which the guard above
                ' limits to this slot's sound.
                My.Computer.Audio.Stop()
                Tstsnd1 = False
                TS1.Text = "テスト(&G)"
            End If
        End If
        Exit Sub
TsErr:
        ' The message pairs the failing path with the error text so the user can see which slot
        ' failed.
        MsgBox(TXT1.Text & " : " & Err.Description)
    End Sub

    Private Sub TS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS2.Click
        On Error GoTo TsErr
        ' Same toggle as the first slot, for TXT2; the access key &H is kept in both labels so the
        ' keyboard shortcut does not change.
        If Tstsnd1 Or Tstsnd3 Or Tstsnd4 Or Tstsnd5 Or Tstsnd6 Then
            Exit Sub
        Else
            If Tstsnd2 = False Then
                My.Computer.Audio.Play(TXT2.Text, AudioPlayMode.Background)
                Tstsnd2 = True
                TS2.Text = "ストップ(&H)"
            Else
                My.Computer.Audio.Stop()
                Tstsnd2 = False
                TS2.Text = "テスト(&H)"
            End If
        End If
        Exit Sub
TsErr:
        MsgBox(TXT2.Text & " : " & Err.Description)
    End Sub
    Private Sub TS3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS3.Click
        On Error GoTo TsErr
        ' Same toggle for TXT3, guarded by the other five flags.
        If Tstsnd1 Or Tstsnd2 Or Tstsnd4 Or Tstsnd5 Or Tstsnd6 Then
            Exit Sub
        Else
            If Tstsnd3 = False Then
                My.Computer.Audio.Play(TXT3.Text, AudioPlayMode.Background)
                Tstsnd3 = True
                TS3.Text = "ストップ(&I)"
            Else
                My.Computer.Audio.Stop()
                Tstsnd3 = False
                TS3.Text = "テスト(&I)"
            End If
        End If
        Exit Sub
TsErr:
        MsgBox(TXT3.Text & " : " & Err.Description)
    End Sub

    Private Sub TS4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS4.Click
        On Error GoTo TsErr
        ' Same toggle for TXT4, guarded by the other five flags.
        If Tstsnd1 Or Tstsnd2 Or Tstsnd3 Or Tstsnd5 Or Tstsnd6 Then
            Exit Sub
        Else
            If Tstsnd4 = False Then
                My.Computer.Audio.Play(TXT4.Text, AudioPlayMode.Background)
                Tstsnd4 = True
                TS4.Text = "ストップ(&J)"
            Else
                My.Computer.Audio.Stop()
                Tstsnd4 = False
                TS4.Text = "テスト(&J)"
            End If
        End If
        Exit Sub
TsErr:
        MsgBox(TXT4.Text & " : " & Err.Description)
    End Sub

    Private Sub TS5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS5.Click
        On Error GoTo TsErr
        ' Same toggle for TXT5, guarded by the other five flags.
        If Tstsnd1 Or Tstsnd2 Or Tstsnd3 Or Tstsnd4 Or Tstsnd6 Then
            Exit Sub
        Else
            If Tstsnd5 = False Then
                My.Computer.Audio.Play(TXT5.Text, AudioPlayMode.Background)
                Tstsnd5 = True
                TS5.Text = "ストップ(&K)"
            Else
                My.Computer.Audio.Stop()
                Tstsnd5 = False
                TS5.Text = "テスト(&K)"
            End If
        End If
        Exit Sub
TsErr:
        MsgBox(TXT5.Text & " : " & Err.Description)
    End Sub

    Private Sub TS6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS6.Click
        On Error GoTo TsErr
        ' Same toggle for TXT6, guarded by the other five flags.
        If Tstsnd1 Or Tstsnd2 Or Tstsnd3 Or Tstsnd4 Or Tstsnd5 Then
            Exit Sub
        Else
            If Tstsnd6 = False Then
                My.Computer.Audio.Play(TXT6.Text, AudioPlayMode.Background)
                Tstsnd6 = True
                TS6.Text = "ストップ(&L)"
            Else
                My.Computer.Audio.Stop()
                Tstsnd6 = False
                TS6.Text = "テスト(&L)"
            End If
        End If
        Exit Sub
TsErr:
        MsgBox(TXT6.Text & " : " & Err.Description)
    End Sub

    Private Sub BT3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT3.Click
        Dim openFD As New OpenFileDialog

        With openFD

            ' Same browse steps as the first slot; only an OK result overwrites TXT3.
            If TXT3.Text <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(TXT3.Text)
            .Filter = "wav files (*.wav)|*.wav"

            .FilterIndex = 1
            .RestoreDirectory = True

            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                TXT3.Text = openFD.FileName
            End If

        End With
    End Sub

    Private Sub BT4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT4.Click
        Dim openFD As New OpenFileDialog

        With openFD

            ' Same browse steps as the first slot; only an OK result overwrites TXT4.
            If TXT4.Text <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(TXT4.Text)
            .Filter = "wav files (*.wav)|*.wav"

            .FilterIndex = 1
            .RestoreDirectory = True

            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                TXT4.Text = openFD.FileName
            End If

        End With
    End Sub

    Private Sub BT5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT5.Click
        Dim openFD As New OpenFileDialog

        With openFD

            ' Same browse steps as the first slot; only an OK result overwrites TXT5.
            If TXT5.Text <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(TXT5.Text)
            .Filter = "wav files (*.wav)|*.wav"

            .FilterIndex = 1
            .RestoreDirectory = True

            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                TXT5.Text = openFD.FileName
            End If

        End With
    End Sub

    Private Sub Bt6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt6.Click
        Dim openFD As New OpenFileDialog

        With openFD

            ' Same browse steps as the first slot; only an OK result overwrites TXT6.
            If TXT6.Text <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(TXT6.Text)
            .Filter = "wav files (*.wav)|*.wav"

            .FilterIndex = 1
            .RestoreDirectory = True

            If openFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                TXT6.Text = openFD.FileName
            End If

        End With
    End Sub

End Class
