' Main menu form of the bingo program. Load runs the startup sequence in order: licence and
' identity checks, OS and screen detection, background image, settings file, first-run setup and a
' check for required files. After that, each menu click opens a modal form, and the game and table
' items branch on TyuSyu. The form shares module-level state with other forms (TestVer, TyuSyu,
' MojiKind, G_Uty_end and others). Several handlers spin on Application.DoEvents until G_Uty_end
' becomes 1 (continue) or 2/3 (abandon).
Imports System.IO
Public Class bmenu
    Dim TimCnt As Long
    ''' <summary>
    ''' Full path of the stretched background bitmap, built in Load from the application folder.
    ''' </summary>
    Dim BackGamName As String
    Dim KeyReadDousa As Boolean
    '■　起動反転した時にキャプションを切り替え
    Private Sub bmenu_Activated(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                                Handles MyBase.Activated

        ' Activated fires every time the menu regains focus, including after each modal form
        ' closes, so the label and caption reflect whatever TestVer and DisPlayMode hold at that
        ' moment.
        If TestVer = True Then
            LB6.Visible = True
        Else
            LB6.Visible = False
        End If
        If DisPlayMode Then
            Me.Text = "びびんご [DisPlay]"
        Else
            Me.Text = "びびんご "
        End If


    End Sub
    Private Sub bmenu_FormClosed(ByVal sender As Object, _
           ByVal e As System.Windows.Forms.FormClosedEventArgs) _
           Handles MyBase.FormClosed

        Me.Dispose()
    End Sub

    '■　ロード時実行
    Private Sub bmenu_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        ' Double buffering avoids flicker when the stretched background image is repainted.
        Me.DoubleBuffered = True

        Dim ErMsg As String, LoadMsg1 As String, LoadMsg2 As String
        Dim LoadPos As String, XX As Short
        Dim X As Boolean
        Dim BindatFl As String

        ErMsg = ""
        LoadPos = "WIN参照"
        ' Get_WMI runs before SikiSet. If SikiSet fails, the form shows a message, closes itself
        ' and skips the rest of Load.
        Call Get_WMI()

        LoadPos = "識別コード設定"

        If SikiSet() = False Then
            X = MsgBox("本製品はこのパソコンではご利用できません！", MsgBoxStyle.Information, "制限")
            Me.Close()
            Exit Sub
        End If

        ' TestVer is decided only by wakuwaku2 with the DemID and UserID read by IDRead: True from
        ' wakuwaku2 clears TestVer, False sets it.
        TestVer = False

        Call IDRead()


        If wakuwaku2(DemID, UserID) = True Then
            TestVer = False
        Else
            TestVer = True
        End If

        ' The stored PreSikiCode is compared with the current DemID only when wakuwaku2 passed and
        ' the user is not "SampleID". A mismatch only shows a warning.
        If TestVer = False And UserID <> "SampleID" Then
            If PreSikiCode <> DemID Then
                XX = MsgBox("登録時と識別コードが変わりました。" + vbCrLf + _
                "現在のIDはご利用できません。", MsgBoxStyle.Exclamation, "注意")
                TestVer = False
            End If
        End If


        Try
            OS_Level = 5
            ' ErMsg is updated before each step, so the Catch title names the step last entered.
            ' For example, a missing EVSTX.bmp is reported under "VOLUME設定-2", because no new
            ' label is set before the image loads.
            ErMsg = "WMI読込-1"
            TimCnt = 0
            LB9.Text = ""

            Dim os As String
            os = My.Computer.Info.OSFullName

            ' OS_Level stays 5 unless OSFullName contains "Windows XP". For example, "Microsoft
            ' Windows XP Professional" gives 1, and "Microsoft Windows 10 Pro" keeps 5.
            If InStr(os, "Windows XP") > 0 Then
                OS_Level = 1
            End If

            ' End stops the whole process at once, so no FormClosed or Dispose code runs for this
            ' form.
            If PrevInstance() Then
                XX = MsgBox("びびんごは既に起動されています！", MsgBoxStyle.Critical, "二重起動の禁止")
                End
            End If

            ErMsg = "VOLUME設定-2"

            If VolSet() = False Then

            End If

            ' GetSystemMetrics indexes 0 and 1 give the primary screen width and height in pixels.
            ' UP_Gamen_Set relies on these values, so they must be set before it runs.
            Gam_W = GetSystemMetrics(0)
            Gam_H = GetSystemMetrics(1)


            '■画面設定
            BackGamName = Path.Combine(My.Application.Info.DirectoryPath, "EVSTX.bmp")
            Me.BackgroundImageLayout = ImageLayout.Stretch
            Me.BackgroundImage = Image.FromFile(BackGamName)

            BindatFl = My.Application.Info.DirectoryPath + "\" + "BINDAT.TXT"
            ' Dir returns the file name when the file exists and an empty string otherwise. UCase
            ' makes the comparison case-insensitive. When the file is missing, KanKyouInit runs
            ' before DataRead.
            If UCase(Dir(BindatFl)) <> "BINDAT.TXT" Then
                XX = MsgBox("環境設定ファイルが見つかりません!" + vbCrLf + "新規に作成します。", MsgBoxStyle.Exclamation, "環境ファイルがない")
                ErMsg = "データREAD - 1"
                Call KanKyouInit()
            End If

            ErMsg = "画面設定"

            GameChek()


            ErMsg = "データREAD - 2"

            Call DataRead()

            ErMsg = "初期設定"

            ' On a first registration, KanKyouInit runs after DataRead. It may therefore run twice
            ' in one Load if BINDAT.TXT was also missing.
            If 初回登録 Then
                LoadMsg1 = "<< インストール / 初期設定要求 >>"
                LoadMsg2 = "パソコンの環境にソフトウェアの設定を合わせます。"

                XX = MsgBox(LoadMsg1 + vbCrLf + LoadMsg2, MsgBoxStyle.Information, "びびんご")

                Call KanKyouInit()
            Else

            End If

            If UpGamUse Then
                Call UP_Gamen_Set()
            End If


            '■ファイルの存在チェック
            If UseFileEx("ファイルの存在チェック") >= 1 Then
                XX = MsgBox("必要なファイルが存在しません。", MsgBoxStyle.Exclamation, "注意")
            End If

        Catch ex As Exception
            ' Any exception inside the Try is only reported; the menu still opens. The licence
            ' steps above sit outside this handler.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR : " + ErMsg)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the status labels and stretches the form over the whole primary screen using Gam_W and
    ''' Gam_H from Load. It then replaces the background with the image at UpGamFlName.
    ''' </summary>
    Private Sub UP_Gamen_Set()

        LB1.Visible = False
        LB2.Visible = False
        LB3.Visible = False
        LB5.Visible = False
        LB6.Visible = False
        LB8.Visible = False
        LB7.Visible = False
        Me.Top = 0
        Me.Left = 0
        Me.Height = Gam_H
        Me.Width = Gam_W
        Me.BackgroundImageLayout = ImageLayout.Stretch

        '■画面設定
        Me.BackgroundImage = Image.FromFile(UpGamFlName)
    End Sub
    ''' <summary>
    ''' Checks seven paths (SND1 to SND6 and RcsvFl), showing a message for each missing one, and
    ''' returns the number missing. For example, if SND2 and RcsvFl are absent, two messages appear
    ''' and the result is 2.
    ''' </summary>
    Private Function UseFileEx(ByVal DM As String) As Short
        Dim XXX As Short
        Dim ErCnt As Integer

        ErCnt = 0

        If File.Exists(SND1) Then
        Else
            ErCnt = ErCnt + 1
            XXX = MsgBox("スタート音がありません!" + vbCrLf + SND1, MsgBoxStyle.Exclamation, "ファイルがない")
        End If
        If File.Exists(SND2) Then
        Else
            ErCnt = ErCnt + 1
            XXX = MsgBox("ストップ音がありません!" + vbCrLf + SND2, MsgBoxStyle.Exclamation, "ファイルがない")
        End If

        If File.Exists(SND3) Then
        Else
            ErCnt = ErCnt + 1
            XXX = MsgBox("リーチ音がありません!" + vbCrLf + SND3, MsgBoxStyle.Exclamation, "ファイルがない")
        End If
        If File.Exists(SND4) Then
        Else
            ErCnt = ErCnt + 1
            XXX = MsgBox("当たり音１がありません!" + vbCrLf + SND4, MsgBoxStyle.Exclamation, "ファイルがない")
        End If
        If File.Exists(SND5) Then
        Else
            ErCnt = ErCnt + 1
            XXX = MsgBox("当たり音２がありません!" + vbCrLf + SND5, MsgBoxStyle.Exclamation, "ファイルがない")
        End If
        If File.Exists(SND6) Then
        Else
            ErCnt = ErCnt + 1
            XXX = MsgBox("当たり音３がありません!" + vbCrLf + SND6, MsgBoxStyle.Exclamation, "ファイルがない")
        End If
        If File.Exists(RcsvFl) Then
        Else
            ErCnt = ErCnt + 1
            XXX = MsgBox("外部データがありません!" + vbCrLf + RcsvFl, MsgBoxStyle.Exclamation, "ファイルがない")
        End If
        UseFileEx = ErCnt

    End Function
    ''' <summary>
    ''' Starts a game. Optional preparation dialogs come first, then TyuSyu selects which game form
    ''' opens while the menu is hidden.
    ''' </summary>
    Private Sub MN001_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN001.Click

        G_Uty_end = 0
        ' Guty runs once: HaikeiReadFlg is set afterwards, so later clicks skip it unless the flag
        ' is cleared.
        If BkGamUse = True And HaikeiReadFlg = False Then
            Guty.ShowDialog()
            ' ShowDialog returns only after Guty closes, so this loop reads the value it left. A
            ' value of 2 or 3 abandons the start. A value of 0 keeps the loop pumping messages
            ' until something changes it.
            Do
                If G_Uty_end = 1 Then
                    Exit Do
                ElseIf G_Uty_end = 2 Then
                    Exit Sub
                ElseIf G_Uty_end = 3 Then
                    Exit Sub
                End If
                Application.DoEvents()
            Loop
            HaikeiReadFlg = True
        End If

        ' Cleared again so the second wait below does not see the result of the first dialog.
        G_Uty_end = 0

        If TyuSyu = 4 Then
            Call SearchGamFL()
            Call GnameSet()

            If MemoryGam Then
                guty2.ShowDialog()
                Do
                    If G_Uty_end = 1 Then
                        Exit Do
                    ElseIf G_Uty_end = 2 Then
                        Exit Sub
                    ElseIf G_Uty_end = 3 Then
                        Exit Sub
                    End If
                    Application.DoEvents()
                Loop
            End If
        End If

        ' The menu is hidden while the game form is modal and shown again when it closes.
        Select Case TyuSyu
            Case 1
                Me.Hide()
                Dim FrmMain1 As New main1
                FrmMain1.ShowDialog()
                Me.Show()
            Case 2

                Me.Hide()
                Dim FrmMain2 As New main2
                FrmMain2.ShowDialog()
                Me.Show()

            Case 3
                G_Uty_end = 0
                Dim RCT As Short
                LB2.Text = ""
                LB1.Visible = True
                LB2.Visible = True

                ' MojiKind 0 reads through NDataR and 1 through XdataR, both with column RcsvRetu.
                ' The wait below can only end if G_Uty_end is set during DoEvents, since the loop
                ' itself never changes it.
                If MojiKind = 0 Then
                    RCT = NDataR(1, RcsvRetu) ' 読込ﾃﾞｰﾀ件数
                End If
                If MojiKind = 1 Then
                    RCT = XdataR(1, RcsvRetu) ' 読込ﾃﾞｰﾀ件数
                End If


                Do
                    If G_Uty_end = 1 Then
                        Exit Do
                    ElseIf G_Uty_end = 2 Or G_Uty_end = 3 Then
                        LB1.Visible = False
                        LB2.Visible = False
                        Exit Sub
                    End If
                    Application.DoEvents()
                Loop

                If G_Uty_end = 1 Then
                    Call DataSet()
                End If

                LB1.Visible = False
                LB2.Visible = False

                ' Both MojiKind branches open main5. Any other MojiKind value reaches no game
                ' form.
                TyuSyu = 3
                If MojiKind = 0 Then
                    Me.Hide()
                    Dim B_5 As New main5
                    B_5.ShowDialog()
                    Me.Show()
                End If
                If MojiKind = 1 Then
                    Me.Hide()
                    Dim B_5x As New main5
                    B_5x.ShowDialog()
                    Me.Show()
                End If



            Case 4
                Me.Hide()
                Dim B_4 As New main4
                B_4.ShowDialog()
                Me.Show()
        End Select
    End Sub
    ''' <summary>
    ''' Opens the table form matching the game type. Type 3 first reloads external data with the
    ''' same wait as a game start, and type 4 first refreshes the file and name lists.
    ''' </summary>
    Private Sub MN002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN002.Click
        Select Case TyuSyu
            Case 1, 2
                Dim B_KAZU As New hyo_kazu
                B_KAZU.ShowDialog()
            Case 3
                Dim RCT As Short
                G_Uty_end = 0
                LB2.Text = ""
                LB1.Visible = True
                LB2.Visible = True

                If MojiKind = 0 Then
                    RCT = NDataR(1, RcsvRetu) ' 読込ﾃﾞｰﾀ件数
                End If
                If MojiKind = 1 Then
                    RCT = XdataR(1, RcsvRetu) ' 読込ﾃﾞｰﾀ件数
                End If


                Do
                    If G_Uty_end = 1 Then
                        Exit Do
                    ElseIf G_Uty_end = 2 Or G_Uty_end = 3 Then
                        LB1.Visible = False
                        LB2.Visible = False
                        Exit Sub
                    End If
                    Application.DoEvents()
                Loop

                If G_Uty_end = 1 Then
                    Call DataSet()
                End If

                LB1.Visible = False
                LB2.Visible = False

                Dim B_TXT As New hyo_txt
                B_TXT.ShowDialog()

            Case 4
                Call SearchGamFL()
                Call GnameSet()
                Dim B_MG As New hyo_mg
                B_MG.ShowDialog()
        End Select
    End Sub
    Private Sub MN003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN003.Click
        bin_init.ShowDialog()
    End Sub
    ''' <summary>
    ''' Terminates the process immediately, like the duplicate-start case in Load.
    ''' </summary>
    Private Sub MN004_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN004.Click

        End

    End Sub
    Private Sub MN101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN101.Click
        bin_data.ShowDialog()
    End Sub
    Private Sub MN102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN102.Click
        ' Removal settings are refused for type 3, the external-data draw.
        If TyuSyu = 3 Then
            Dim X As Long
            X = MsgBox("ゲームの種別が抽選－外部データの時は設定できません。", MsgBoxStyle.Information, "ゲームの種別による制限")
        Else
            Dim B_RMV As New bbb_rmv
            B_RMV.ShowDialog()
        End If
    End Sub
    Private Sub MN201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN201.Click
        bin_kan.ShowDialog()
    End Sub
    Private Sub MN202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN202.Click
        bbb_snd.ShowDialog()
    End Sub
    Private Sub MN203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN203.Click
        bbb_col.ShowDialog()
    End Sub
    Private Sub MN502_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN502.Click
        bin_ver.ShowDialog()
    End Sub
    Private Sub MN204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN204.Click

        bin_mov.ShowDialog()
    End Sub
    Private Sub MN205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN205.Click
        Dim B_RCH As New bbb_rch
        B_RCH.ShowDialog()
        ' Forms shown with ShowDialog are not disposed when closed, so this one is disposed
        ' explicitly.
        B_RCH.Dispose()
    End Sub
    Private Sub MN301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN301.Click

        Dim BBB_MV As New bbb_exmov
        BBB_MV.ShowDialog()
    End Sub
    Private Sub MN302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN302.Click
        Dim BBB_BK As New bbb_backgam
        BBB_BK.ShowDialog()
    End Sub
    Private Sub MN303_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN303.Click
        Dim BBB_UP As New bbb_upfrm
        BBB_UP.ShowDialog()
    End Sub
    Private Sub MN403_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN403.Click
        Dim BBB_CLS As New bin_sok

        ' Cleared before the dialog so that only a True set during this dialog closes the menu
        ' afterwards.
        InitEndFlg = False

        BBB_CLS.ShowDialog()

        If InitEndFlg Then
            Me.Close()
        End If
    End Sub
    Private Sub MN304_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN304.Click
        Dim B_DIS As New bin_dis
        B_DIS.ShowDialog()
    End Sub
    Private Sub MN401_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN401.Click

        ' Only type 3 reloads external data before the log form. A 2 or 3 result abandons the
        ' whole action, including the log form.
        If TyuSyu = 3 Then
            G_Uty_end = 0
            Dim RCT As Long
            LB2.Text = ""

            LB1.Visible = True
            LB2.Visible = True

            If MojiKind = 0 Then
                RCT = NDataR(1, RcsvRetu) ' 読込ﾃﾞｰﾀ件数
            End If
            If MojiKind = 1 Then
                RCT = XdataR(1, RcsvRetu) ' 読込ﾃﾞｰﾀ件数
            End If


            Do
                If G_Uty_end = 1 Then
                    Exit Do
                ElseIf G_Uty_end = 2 Or G_Uty_end = 3 Then
                    LB1.Visible = False
                    LB2.Visible = False
                    Exit Sub
                End If
                Application.DoEvents()
            Loop

            If G_Uty_end = 1 Then
                Call DataSet()

            End If
            LB1.Visible = False
            LB2.Visible = False

        End If

        Dim B_LOG As New bin_out
        B_LOG.ShowDialog()

    End Sub
    Private Sub MN402_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN402.Click
        Dim B_PRN As New bin_prn
        B_PRN.ShowDialog()
    End Sub
    Private Sub MN501_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN501.Click

        ' Any error from building the path or launching the shell jumps to EEE, shows the message
        ' and resumes at Ext1 to leave.
        On Error GoTo EEE

        Dim PdfFl As String
        PdfFl = My.Application.Info.DirectoryPath + "\Bb7.pdf"

        ' The empty quoted argument is the window title that "start" expects when its first
        ' argument is quoted. Without it, the quoted PDF path would be taken as the title.
        Shell(Environ("ComSpec") & " /c start """" """ & PdfFl & """", vbHide)
Ext1:
        Exit Sub
EEE:
        MsgBox("ヘルプファイルが見つかりません！")
        Resume Ext1

    End Sub

    Private Sub MB05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB05.Click


    End Sub

    Private Sub MN503_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN503.Click
        Dim IdFrm As New b_id
        IdFrm.ShowDialog()
    End Sub

    Private Sub MN214_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN214.Click
        Dim ColGamFrm As New bbb_colgam
        ColGamFrm.ShowDialog()
        ' Disposed explicitly for the same reason as the reach-settings form.
        ColGamFrm.Dispose()

    End Sub

    Private Sub MB04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MB04.Click

    End Sub
End Class
