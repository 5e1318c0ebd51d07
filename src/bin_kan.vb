''' <summary>
''' A settings dialog that loads the saved settings and fills its numeric boxes and option-button
''' pairs from the shared settings variables. Saving works the other way: it copies the controls
''' back into those variables, calls DataSet, and closes the form. In every pair, the first button
''' stands for True and the second for False. Load and save both use On Error handlers that report
''' the error in a message box and leave the routine.
''' </summary>
Public Class bin_kan

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Private Sub bin_kan_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bin_kan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any error after this point, such as a missing icon file making Image.FromFile throw,
        ' jumps to sekt. The controls not yet set by then keep their designer defaults.
        On Error GoTo sekt

        HaikeiReadFlg = False   '最初はまだ未読

        ' This is called before the controls below are filled from the settings variables, so they
        ' show the values read here.
        Call DataRead() 'データ読み込み

        Call GameChek() '元になるゲームデータが存在するかどうか？

        ' The icon files are looked up in the application's own folder, not the current working
        ' directory.
        PIC1.Image = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "go.ico"))
        PIC2.Image = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "stop.ico"))
        PIC3.Image = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "next.ico"))
        NUN1.Value = StpTime     '時間
        NUN2.Value = HyoFlz      '時間

        ' Each pair of option buttons is set the same way: True checks the first button and False
        ' checks the second. CmdUpdate_Click reads them back by testing only the first button.
        If SndUse Then      'サウンドの使用あり
            OPA1.Checked = True

        Else
            OPA2.Checked = True

        End If

        '背景点滅の使用

        If FrsUse Then
            OPB1.Checked = True

        Else
            OPB2.Checked = True

        End If

        '抽選方法

        If HyoHow Then      '一度出た数は今後出ない
            OPC1.Checked = True

        Else
            OPC2.Checked = True

        End If

        If MsHyo Then
            OPX1.Checked = True

        Else
            OPX2.Checked = True

        End If

        'ストップ後の確認使用

        If StpChk Then
            OPG1.Checked = True

        Else
            OPG2.Checked = True

        End If

        If StartAst Then
            OPH1.Checked = True

        Else
            OPH2.Checked = True

        End If

        If IcnUse Then      'マウス表示のアイコンを使う
            OPE1.Checked = True

        Else
            OPE2.Checked = True
        End If

        If MsLR Then      '左クリック
            OPF1.Checked = True

        Else
            OPF2.Checked = True
        End If

        If BkGamUse Then    '画像
            OPZ1.Checked = True
        Else
            OPZ2.Checked = True
        End If

        If WinnerCK Then    '消し込むかどうか？
            OPJ1.Checked = True
        Else
            OPJ2.Checked = True
        End If


        Exit Sub


sekt:

        Dim MSTOUT As Short
        MSTOUT = MsgBox("環境データが不正です。" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
        Exit Sub


    End Sub


    ''' <summary>
    ''' The controls are copied back into the settings variables before DataSet is called. If
    ''' DataSet fails, the variables stay changed in memory even though the error message is shown.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click


        On Error GoTo sekt
        Dim MSTOUT As Short
        MSTOUT = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
        ' Only Yes saves; No or closing the box saves nothing.
        If MSTOUT <> vbYes Then
            Exit Sub
        End If


        ' NumericUpDown.Value is Decimal, so CType rounds it to the nearest Short. A value outside
        ' the Short range throws and goes to sekt before any option is copied.
        StpTime = CType(NUN1.Value, Short)
        HyoFlz = CType(NUN2.Value, Short)

        If OPA1.Checked Then    'チェックありなら
            SndUse = True
        Else                    '無しなら
            SndUse = False
        End If

        If OPB1.Checked Then    'チェックありなら
            FrsUse = True
        Else                    '無しなら
            FrsUse = False
        End If

        If OPC1.Checked Then    'チェックありなら
            HyoHow = True
        Else                    '無しなら
            HyoHow = False
        End If

        If OPX1.Checked Then    'チェックありなら
            MsHyo = True
        Else                    '無しなら
            MsHyo = False
        End If

        If OPE1.Checked Then    'チェックありなら
            IcnUse = True
        Else                    '無しなら
            IcnUse = False
        End If

        If OPF1.Checked Then    '左クリック
            MsLR = True
        Else
            MsLR = False        '右クリック
        End If

        If OPH1.Checked Then    'クリックするとすぐスタートへ
            StartAst = True
        Else
            StartAst = False    '維持
        End If

        If OPZ1.Checked Then
            BkGamUse = True
        Else
            BkGamUse = False
        End If

        If OPG1.Checked Then
            StpChk = True
        Else
            StpChk = False
        End If

        If OPJ1.Checked Then    'チェックあり
            WinnerCK = True
        Else
            WinnerCK = False
        End If


        ' DataSet runs only after every setting variable has been assigned.
        Call DataSet()

        MSTOUT = MsgBox("登録しました！", MsgBoxStyle.Information, "環境設定")

        ' Closing raises FormClosed, whose handler disposes this form.
        Me.Close()

        Exit Sub


' The settings assigned before the failing line stay changed, and the form remains open so the
' user can retry.
sekt:

        MSTOUT = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "環境設定")
        Exit Sub

    End Sub


    Private Sub LBNX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MSTOUT As Short
        MSTOUT = MsgBox("ゲーム‐新規ゲームで" & vbCrLf & "ビンゴゲームをクリアしてください！", MsgBoxStyle.Information, "編集について")

    End Sub

End Class
