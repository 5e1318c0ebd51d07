''' <summary>
''' Holds the program's shared state as module-level fields, along with the routines that load, save
''' and reset it. Settings go to a text file beside the executable in one fixed field order: DataSet
''' writes that order and DataRead reads it back. Any read or write error ends in KanKyouInit, which
''' restores defaults and saves them again through DataSet. FileInit and FileInit_BOZ create two
''' fixed-size record files of drawn entries, and GameChek scans the first of them. XdataR, NDataR
''' and DataReadInstagram load participant rows into the 1-based Oname1/Oname2/Ninum/Odata tables,
''' while N_HON_SET keeps the cumulative tier counts that the record layout and the drawing order
''' both depend on.
''' </summary>
Module bbinmain

    ''' <summary>
    ''' Win32 functions from user32, called through platform invoke; both take and return plain
    ''' integers.
    ''' </summary>
    Declare Function GetSystemMetrics Lib "user32" Alias "GetSystemMetrics" (ByVal nIndex As Integer) As Integer
    Declare Function ShowCursor Lib "user32" Alias "ShowCursor" (ByVal bShow As Integer) As Integer

    Public UsePrinter As String
    Public SND1 As String
    Public SND2 As String
    Public SND3 As String
    Public SND4 As String
    Public SND5 As String
    Public SND6 As String

    Public AtaSlv1 As Short '中当たり数・省略
    Public AtaSlv2 As Short '中当たり数・２段
    Public AtaSlv3 As Short '中当たり数・３段

    Public GSC1 As Long
    Public GSC2 As Long
    Public GSC3 As Long
    Public GSC4 As Long
    Public GSCFontName As String
    Public GSCFontBold As Boolean
    Public GSCFontItalic As Boolean
    Public GSCMsg As Boolean
    Public GSCtry As Boolean

    Public HyoInt As Short
    Public FrsInt As Short
    Public StpTime As Short

    Public SndUse As Boolean
    Public FrsUse As Boolean
    Public HyoHow As Boolean
    Public StpChk As Boolean
    Public StartAst As Boolean

    Public USENM As Long

    Public PSET1 As Boolean
    Public PSET2 As Boolean
    Public PSET3 As Boolean
    Public PSET4 As Boolean
    Public Phyox As String
    Public Psuu As Integer

    Public PrinterX As String
    Public MsLR As Boolean
    Public BkGamUse As Boolean
    Public WinnerCK As Boolean
    Public StartST As String
    Public Doplay As Boolean
    Public DoPlayNM As Short

    Public K_TX1 As Long
    Public K_TX2 As Long
    Public K_TA1 As Long
    Public K_TA2 As Long
    Public K_TB1 As Long
    Public K_TB2 As Long
    Public K_TC1 As Long
    Public K_TC2 As Long
    Public K_TD1 As Long
    Public K_TD2 As Long

    Public TestVer As Boolean 'テスト版の時はTrue
    Public Use_Zero As Short '０コとり０番目使用因数

    Public 初期SET As Boolean
    Public Set_Keta As Short

    Public K_CK1 As Boolean
    Public K_THON As Long
    Public ATA_KAZU As Long
    Public MsHyo As Boolean

    Public IcnUse As Boolean
    Public HyoFlz As Short
    Public 初回登録 As Boolean
    Public VolSndNam As String
    Public HaikeiReadFlg As Boolean
    ''' <summary>
    ''' In VB.NET every name in a declaration list takes the trailing As type, so Gam_W and Gam_H
    ''' are both Long, and N_NO and N_ATA on the next line are both Integer.
    ''' </summary>
    Public Gam_W, Gam_H As Long
    Public N_NO, N_ATA As Integer

    Public GChkMode As Boolean '20121202
    Public TyuSyu As Short
    Public Gdir As String
    Public GamSize As Short
    Public GK_hon As Short
    Public G_Uty_end As Short

    Public CCSTG As String
    ''' <summary>
    ''' Eight-character templates. DataRead cuts CCSTG and HHSTG from them to the digit count of
    ''' K_TB2, so that bound can have at most eight characters.
    ''' </summary>
    Public CCSTG8 As String = "88888888"
    Public HHSTG As String
    Public HHSTG8 As String = "********"
    Public RcsvFl As String

    Public RcsvRetu As Short
    Public Fsize1 As Short
    Public Fsize2 As Short

    Public Fitch1 As Short
    Public Fitch2 As Short
    Public FitcY1 As Long
    Public FitcY2 As Long

    Public FHet1 As Long
    Public FHet2 As Long

    Public StartMOJI1 As String
    Public StartMOJI2 As String

    Public NiniSousuu As Integer
    Public Lmar5, Tmar5 As Integer
    Public Cltyu As Boolean
    Public NowPlayNM As Long
    Public BozMaxNm As Long
    Public LogFileName As String
    Public CntiTime As Short
    Public CntiStp As Boolean
    Public SlowTime As Short
    Public SlowAdd As Short
    Public ReachT3 As Short
    Public DINT1 As Short
    Public TINT1 As Short
    Public LastTime As Short
    Public DINT2 As Short
    Public ReachNo As Short
    Public Stpfrs As Short
    Public Kakatpritu As Short
    Public AtaGamFT As String
    Public DsaGamFl As Boolean
    Public UpGamUse As Boolean
    Public UpGamFlName As String
    Public TransFlname As String
    Public TrsFlg As Boolean
    Public TrsColor As Long
    Public TopHyo As Boolean
    Public ExtNumSuu As Long
    Public DisPlayMode As Boolean
    Public Test_Cnt As Long
    Public UseG4 As Boolean
    Public UseG16 As Boolean
    Public HardKeyChek As Short
    Public LoadErr As Boolean
    Public UpFlg As Boolean
    Public MemoryGam As Boolean
    Public FlNameHyo As Short
    Public InitEndFlg As Boolean
    Public InstaFL As String
    Public MojiKind As Short

    '20130723
    Public UserSize As Boolean
    Public UserSzXX As Integer
    Public UserSzYY As Integer
    Public UserItch As Boolean
    Public UserXX As Integer
    Public UserYY As Integer

    Public PreSikiCode As String
    ''' <summary>
    ''' BKX and SCX hold five entries, 0 to 4, and are stored in pairs in the settings file.
    ''' </summary>
    Public BKX(4) As Integer
    Public ImgHyoFlg As Short
    Public SCX(4) As Integer
    ''' <summary>
    ''' Per-tier tables indexed 0 to 11. K_HON is how many winners a tier has. N_HON is filled by
    ''' N_HON_SET as the running total from that tier up to tier 11, so with the defaults 1, 3, 5,
    ''' 7, 10, N_HON(4) is 10 and N_HON(0) is 26.
    ''' </summary>
    Public K_HON(11) As Long
    Public N_HON(11) As Long
    Public K_COL(11) As Long
    Public X_COL(11) As Long
    Public K_NAM(11) As String
    Public K_DIS(11) As Short
    Public L_DIS(11) As Short
    ''' <summary>
    ''' Tables sized 0 to 1000 and used from index 1, matching the 1000 records of the record files.
    ''' </summary>
    Public AtaNo(1000) As Short
    Public Gname(1000) As String
    Public Gnamehyo(1000) As String
    Public BKIGX(13) As System.Drawing.Image
    Public IGX(1000) As System.Drawing.Image
    Public IGX4(1000) As System.Drawing.Image
    Public IGX16(1000) As System.Drawing.Image
    Public Predat(1000) As Long
    Public Jundat(1000) As Short
    Public PlayTime(1000) As Date
    Public PDone(1000) As Boolean

    Public UserID As String
    ''' <summary>
    ''' Record layout of the random-access files. As FilePut stores it, this is a Long (8 bytes), a
    ''' Short (2), a Date (8) and a Boolean (2), which is why those files are opened with a 20-byte
    ''' record length. A b1 of -1 marks an unused record.
    ''' </summary>
    Public Structure data2
        Public b1 As Long
        Public c1 As Short
        Public d1 As Date
        Public e1 As Boolean
    End Structure

    Public SDAT4(1000) As Long
    Public CDAT4(1000) As Short

    ''' <summary>
    ''' Import tables filled from index 1 by the loaders. A load stops once 100000 rows are stored,
    ''' so index 100000 is the highest used.
    ''' </summary>
    Public Oname1(100000) As String '外部読込用
    Public Oname2(100000) As String '外部読込用
    Public Ninum(100000) As Integer '外部読込用
    Public Odata1(100000) As String '外部読込用
    Public Odata2(100000) As String '外部読込用
    ''' <summary>
    ''' NiAT(t) counts the rows bound to tier t (1 to 12), and NiATS(t, 1..20) lists their row
    ''' numbers, at most 20 per tier. NiniKazu lists every bound row in file order.
    ''' </summary>
    Public NiAT(12) As Integer '任意場所の数
    Public NiATS(12, 20) As Integer '任意番号の場所
    Public NiniKazu(500) As Integer

    'ボーナス番号読込用
    Public BozDat(1000) As Long
    Public BozNM(1000) As Long
    Public BozPlayTime(1000) As Date

    Public Bck1(5) As Long
    Public Fck1(5) As Long

    'FULL画面用外部 ３４
    Public AtaGamNm(13) As String
    Public AtaUse(13) As Short

    Public ExtNum(200) As Long

    Public GamJunA(1000) As Short
    Public GamJunB(1000) As Short

    ''' <summary>
    ''' Returns True when more than one running process carries this process's name. The current
    ''' process is in that list itself, so a count of 1 means no other copy is running.
    ''' </summary>
    Function PrevInstance() As Boolean
        Dim ProcName As String = Process.GetCurrentProcess.ProcessName
        If Process.GetProcessesByName(ProcName).Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Pads to two digits. Str gives 7 as " 7", Trim drops the space, and Right keeps the last two
    ''' characters of "007", giving "07". Values of three or more digits lose their leading digits,
    ''' so 123 gives "23".
    ''' </summary>
    Function FItm(ByVal n1 As Integer) As String
        Return Right("00" & Trim(Str(n1)), 2)
    End Function

    ''' <summary>
    ''' Finds the first record in the draw file whose b1 is -1 and takes its number as DoPlayNM. If
    ''' record 1 is empty, nothing has been drawn yet, so Doplay is cleared. If none of the 1000
    ''' records is empty, the loop ends with c1 at 1001 and that becomes DoPlayNM.
    ''' </summary>
    Public Sub GameChek()
        Dim f1 As Integer = FreeFile()
        Dim c1 As Short
        Dim hfl As String
        Dim b1 As Long
        Dim r1 As Long
        Dim d As data2
        Try
            '----------------------------------------------------------------------------------
            hfl = My.Application.Info.DirectoryPath & "\" & "KAZKAZ.REC"
            FileClose(f1)
            '-----------------------
            FileOpen(f1, hfl, OpenMode.Random, OpenAccess.Default, OpenShare.Default, 20)
            For c1 = 1 To 1000
                FileGet(f1, d, c1)
                b1 = d.b1
                If b1 = -1 Then Exit For
            Next
            FileClose(f1)
            '------------------------------------------
            If c1 = 1 Then
                Doplay = False
                DoPlayNM = 0
            Else
                Doplay = True
                DoPlayNM = c1
            End If
        Catch ex As Exception
            ' Any failure here, including a missing or unreadable file, rebuilds both record files
            ' as empty, so the next check finds no draws.
            r1 = MsgBox(ex.Message, MsgBoxStyle.Critical, "(GAME CHECK)")
            FileClose(f1)
            FileInit()
            FileInit_BOZ()
            Doplay = False
        End Try
    End Sub

    ''' <summary>
    ''' Acts only while continuous drawing is on. The Yes/No answer is compared with
    ''' DialogResult.Yes, whose value equals the MsgBox Yes result.
    ''' </summary>
    Public Sub CntiChange()
        Dim r As Long
        If CntiStp = True Then
            r = MsgBox("連続抽選を解除しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
            If r = DialogResult.Yes Then
                CntiStp = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the text after the last backslash. The loop walks m1 down from the last character
    ''' and stops on a backslash, so for "C:\snd\a.wav" (12 characters, last backslash at 7) it
    ''' returns the right 5 characters, "a.wav". With no backslash, m1 ends at 0 and the result is
    ''' empty; a path ending in a backslash also gives an empty result.
    ''' </summary>
    Public Function FileNamORG(ByVal D1 As String) As String
        Dim ln1 As Integer = Len(D1)
        Dim m1 As Integer
        For m1 = ln1 To 1 Step -1
            If XString.Mid(D1, m1, 1) = "\" Then Exit For
        Next
        If m1 > 0 Then
            Return XString.Right(D1, ln1 - m1)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Resets all 1000 draw records. Each b1 becomes -1, and c1 becomes one more than the tier the
    ''' record position falls in, taken from the cumulative N_HON, so N_HON must be current before
    ''' this runs. With the default counts, records 1-10 get 5, 11-17 get 4, 18-22 get 3, 23-25 get
    ''' 2, 26 gets 1, and every later record keeps 11.
    ''' </summary>
    Public Sub FileInit()
        Dim f1 As Integer = FreeFile()
        Dim c1, sc1 As Short
        Dim d2 As data2
        Dim hfl As String
        Try
            '-----------------------
            hfl = My.Application.Info.DirectoryPath & "\" & "KAZKAZ.REC"
            FileClose(f1)
            '-------------------------------------------------
            FileOpen(f1, hfl, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 20)
            For c1 = 1 To 1000
                d2.b1 = -1
                d2.c1 = 11
                ' Scans tiers from 11 down to 0 and stops at the first whose running total reaches
                ' c1. For example, record 11 passes tier 4 (total 10) and stops at tier 3 (total
                ' 17).
                For sc1 = 11 To 0 Step -1 'K_Honの数の最後
                    If c1 > N_HON(sc1) Then
                    Else
                        d2.c1 = sc1 + 1
                        Exit For
                    End If
                Next
                FilePut(f1, d2, c1)
            Next
            FileClose(f1)
            Doplay = False
            DoPlayNM = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "抽選データ初期化エラー(1)")
            FileClose(f1)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the second record file in the same 20-byte layout, setting b1 and c1 of all 1000
    ''' records to -1. It also clears Doplay and DoPlayNM.
    ''' </summary>
    Public Sub FileInit_BOZ()
        Dim f1 As Integer = FreeFile()
        Dim c1 As Short
        Dim d2 As data2
        Dim hfl As String
        Try
            '-----------------------
            hfl = My.Application.Info.DirectoryPath & "\" & "BOZBOZ.REC"
            FileClose(f1)
            '-------------------------------------------------
            FileOpen(f1, hfl, OpenMode.Random, OpenAccess.Default, OpenShare.Default, 20)
            For c1 = 1 To 1000
                d2.b1 = -1
                d2.c1 = -1
                FilePut(f1, d2, c1)
            Next
            FileClose(f1)
            Doplay = False
            DoPlayNM = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "抽選データ初期化エラー(2)")
            FileClose(f1)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every setting to the text settings file, one value per line, in exactly the order
    ''' DataRead reads them. Reading is positional, so a field added, removed or moved here must
    ''' change in DataRead at the same spot, or later values shift into the wrong variables.
    ''' </summary>
    Public Sub DataSet()
        Dim r1 As Short
        Dim c1 As Short
        Dim f1 As Integer = FreeFile()
        Dim hfl As String
        On Error GoTo E1
        hfl = My.Application.Info.DirectoryPath & "\" & "BINDAT.TXT"
        '---------------------------------------------
        FileClose(f1)
        ' Output mode replaces any existing settings file.
        FileOpen(f1, hfl, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        WriteLine(f1, TyuSyu)
        WriteLine(f1, SND1)
        WriteLine(f1, SND2)
        WriteLine(f1, SND3)
        WriteLine(f1, SND4)
        WriteLine(f1, SND5)
        WriteLine(f1, SND6)
        WriteLine(f1, AtaSlv1)
        WriteLine(f1, AtaSlv2)
        WriteLine(f1, AtaSlv3)
        WriteLine(f1, GSC1)
        WriteLine(f1, GSC2)
        WriteLine(f1, GSC3)
        WriteLine(f1, GSC4)
        WriteLine(f1, GSCFontName)
        WriteLine(f1, GSCFontBold)
        WriteLine(f1, GSCFontItalic)
        WriteLine(f1, GSCMsg)
        WriteLine(f1, GSCtry)
        For c1 = 0 To 4
            WriteLine(f1, BKX(c1))
            WriteLine(f1, SCX(c1))
        Next
        WriteLine(f1, HyoInt)
        WriteLine(f1, FrsInt)
        WriteLine(f1, StpTime)
        WriteLine(f1, SndUse)
        WriteLine(f1, FrsUse)
        WriteLine(f1, HyoHow)
        WriteLine(f1, StpChk)
        WriteLine(f1, StartAst)
        WriteLine(f1, PSET1)
        WriteLine(f1, PSET2)
        WriteLine(f1, PSET3)
        WriteLine(f1, PSET4)
        WriteLine(f1, Phyox)
        WriteLine(f1, Psuu)
        WriteLine(f1, PrinterX)

        For c1 = 0 To 11
            WriteLine(f1, K_HON(c1))
        Next
        For c1 = 0 To 11
            WriteLine(f1, K_COL(c1))
        Next
        For c1 = 0 To 11
            WriteLine(f1, K_NAM(c1))
        Next
        For c1 = 0 To 11
            WriteLine(f1, K_DIS(c1))
        Next
        For c1 = 0 To 11
            WriteLine(f1, L_DIS(c1))
        Next
        WriteLine(f1, K_CK1)
        WriteLine(f1, MsLR)
        WriteLine(f1, MsHyo)
        WriteLine(f1, IcnUse)
        WriteLine(f1, HyoFlz)
        WriteLine(f1, StartST)
        WriteLine(f1, Gdir)
        WriteLine(f1, GamSize)
        WriteLine(f1, RcsvFl)
        WriteLine(f1, RcsvRetu)
        WriteLine(f1, Fsize1)
        WriteLine(f1, Fsize2)
        WriteLine(f1, Fitch1)
        WriteLine(f1, Fitch2)
        WriteLine(f1, FitcY1)
        WriteLine(f1, FitcY2)
        WriteLine(f1, FHet1)
        WriteLine(f1, FHet2)
        WriteLine(f1, StartMOJI1)
        WriteLine(f1, StartMOJI2)
        WriteLine(f1, K_TA1)
        WriteLine(f1, K_TA2)
        WriteLine(f1, K_TB1)
        WriteLine(f1, K_TB2)
        WriteLine(f1, K_TC1)
        WriteLine(f1, K_TC2)
        WriteLine(f1, K_TD1)
        WriteLine(f1, K_TD2)
        WriteLine(f1, Lmar5)
        WriteLine(f1, Tmar5)
        WriteLine(f1, LogFileName)
        WriteLine(f1, CntiStp)
        WriteLine(f1, CntiTime)
        WriteLine(f1, SlowTime)
        WriteLine(f1, SlowAdd)
        WriteLine(f1, ReachT3)
        WriteLine(f1, DINT1)
        WriteLine(f1, TINT1)
        WriteLine(f1, LastTime)
        WriteLine(f1, DINT2)

        ' Bck1 and Fck1 hold six entries each, 0 to 5.
        For c1 = 0 To 5
            WriteLine(f1, Bck1(c1))
        Next
        For c1 = 0 To 5
            WriteLine(f1, Fck1(c1))
        Next
        WriteLine(f1, ReachNo)
        WriteLine(f1, Stpfrs)
        WriteLine(f1, Kakatpritu)
        For c1 = 0 To 13
            WriteLine(f1, AtaGamNm(c1))
        Next
        WriteLine(f1, DsaGamFl)
        WriteLine(f1, UpGamUse)
        WriteLine(f1, UpGamFlName)
        ' ExtNum is written from index 1 to 200; index 0 is never saved.
        For c1 = 1 To 200
            WriteLine(f1, ExtNum(c1))
        Next

        WriteLine(f1, ExtNumSuu)
        WriteLine(f1, DisPlayMode)
        WriteLine(f1, BkGamUse)
        WriteLine(f1, MemoryGam)
        WriteLine(f1, FlNameHyo)
        WriteLine(f1, WinnerCK)
        WriteLine(f1, InstaFL)
        WriteLine(f1, MojiKind)
        WriteLine(f1, UserSize)
        WriteLine(f1, UserSzXX)
        WriteLine(f1, UserSzYY)
        WriteLine(f1, UserItch)
        WriteLine(f1, UserXX)
        WriteLine(f1, UserYY)

        WriteLine(f1, ImgHyoFlg)
        WriteLine(f1, TrsFlg)
        WriteLine(f1, TrsColor)
        WriteLine(f1, TopHyo)
        WriteLine(f1, 初回登録)

        FileClose(f1)
        ' Refreshes the cumulative tier totals from the K_HON just saved.
        N_HON_SET()
        Exit Sub
E1:
        ' On a write error the defaults replace all settings, and KanKyouInit writes them back
        ' through DataSet. If that write fails too, the defaults stay in memory only.
        r1 = MsgBox("データが不正です！(DATAWRITE)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "設定登録")
        FileClose(f1)
        ' A static flag that keeps its value across calls. It is set while KanKyouInit runs, so if
        ' KanKyouInit's own DataSet call fails again, this handler exits instead of calling
        ' KanKyouInit once more without end.
        Static Modosi As Boolean
        If Modosi Then Exit Sub
        Modosi = True
        r1 = MsgBox("環境設定データを初期設定に戻します。", MsgBoxStyle.Exclamation, "びびんご")
        KanKyouInit()
        Modosi = False
    End Sub
    ''' <summary>
    ''' Loads the settings file written by DataSet, then derives the state that depends on it: X_COL
    ''' per tier, the UseG4/UseG16 flags, the digit templates, the tier totals, the drawing order
    ''' tables and AtaUse. Any error, including a missing file or one with fewer values than
    ''' expected, jumps to E1, which resets everything to defaults and saves them.
    ''' </summary>
    Public Sub DataRead()
        Dim r1 As Short
        Dim Sakin As Long
        Dim c1 As Short
        Dim sc1 As Short
        Dim sc2 As Short
        Dim f1 As Integer = FreeFile()
        Dim hfl As String
        Dim keta2 As String
        Dim Onam As Object
        On Error GoTo E1
        hfl = My.Application.Info.DirectoryPath & "\" & "BINDAT.TXT"
        '------------------------------------------------------------------------

        FileClose(f1)
        FileOpen(f1, hfl, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Input(f1, TyuSyu)
        Input(f1, SND1)
        Input(f1, SND2)
        Input(f1, SND3)
        Input(f1, SND4)
        Input(f1, SND5)
        Input(f1, SND6)
        Input(f1, AtaSlv1)
        Input(f1, AtaSlv2)
        Input(f1, AtaSlv3)
        Input(f1, GSC1)
        Input(f1, GSC2)
        Input(f1, GSC3)
        Input(f1, GSC4)
        Input(f1, GSCFontName)
        Input(f1, GSCFontBold)
        Input(f1, GSCFontItalic)
        Input(f1, GSCMsg)
        Input(f1, GSCtry)
        For c1 = 0 To 4
            Input(f1, BKX(c1))
            Input(f1, SCX(c1))
        Next
        Input(f1, HyoInt)
        Input(f1, FrsInt)
        Input(f1, StpTime)
        Input(f1, SndUse)
        Input(f1, FrsUse)
        Input(f1, HyoHow)
        Input(f1, StpChk)
        Input(f1, StartAst)
        Input(f1, PSET1)
        Input(f1, PSET2)
        Input(f1, PSET3)
        Input(f1, PSET4)
        Input(f1, Phyox)
        Input(f1, Psuu)
        Input(f1, PrinterX)

        For c1 = 0 To 11
            Input(f1, K_HON(c1))
        Next
        For c1 = 0 To 11
            Input(f1, K_COL(c1))
            ' GSC2 comes earlier in the file, so it already holds the loaded value when each
            ' tier's X_COL is computed.
            X_COL(c1) = ColChg(K_COL(c1), GSC2)
        Next
        For c1 = 0 To 11
            Input(f1, K_NAM(c1))
        Next
        For c1 = 0 To 11
            Input(f1, K_DIS(c1))
        Next
        ' Cleared first, so each flag ends True only if at least one tier's L_DIS is 4 or 16
        ' respectively.
        UseG4 = False
        UseG16 = False
        For c1 = 0 To 11
            Input(f1, L_DIS(c1))
            If L_DIS(c1) = 4 Then
                UseG4 = True
            End If
            If L_DIS(c1) = 16 Then
                UseG16 = True
            End If
        Next

        Input(f1, K_CK1)
        Input(f1, MsLR)
        Input(f1, MsHyo)
        Input(f1, IcnUse)
        Input(f1, HyoFlz)
        Input(f1, StartST)
        Input(f1, Gdir)
        Input(f1, GamSize)
        Input(f1, RcsvFl)
        Input(f1, RcsvRetu)
        Input(f1, Fsize1)
        Input(f1, Fsize2)
        Input(f1, Fitch1)
        Input(f1, Fitch2)
        Input(f1, FitcY1)
        Input(f1, FitcY2)
        Input(f1, FHet1)
        Input(f1, FHet2)
        Input(f1, StartMOJI1)
        Input(f1, StartMOJI2)
        Input(f1, K_TA1)
        Input(f1, K_TA2)
        Input(f1, K_TB1)
        Input(f1, K_TB2)
        Input(f1, K_TC1)
        Input(f1, K_TC2)
        Input(f1, K_TD1)
        Input(f1, K_TD2)
        Input(f1, Lmar5)
        Input(f1, Tmar5)
        Input(f1, LogFileName)
        Input(f1, CntiStp)
        Input(f1, CntiTime)
        Input(f1, SlowTime)
        Input(f1, SlowAdd)
        Input(f1, ReachT3)
        Input(f1, DINT1)
        Input(f1, TINT1)
        Input(f1, LastTime)
        Input(f1, DINT2)

        For c1 = 0 To 5
            Input(f1, Bck1(c1))
        Next
        For c1 = 0 To 5
            Input(f1, Fck1(c1))
        Next

        Input(f1, ReachNo)
        Input(f1, Stpfrs)
        Input(f1, Kakatpritu)

        For c1 = 0 To 13 '0-13
            Input(f1, AtaGamNm(c1))
        Next
        Input(f1, DsaGamFl)

        Input(f1, UpGamUse)
        Input(f1, UpGamFlName)

        For c1 = 1 To 200
            Input(f1, ExtNum(c1))
        Next
        Input(f1, ExtNumSuu)
        Input(f1, DisPlayMode)
        Input(f1, BkGamUse)
        Input(f1, MemoryGam)
        Input(f1, FlNameHyo)
        Input(f1, WinnerCK)
        Input(f1, InstaFL)
        Input(f1, MojiKind)

        Input(f1, UserSize)
        Input(f1, UserSzXX)
        Input(f1, UserSzYY)
        Input(f1, UserItch)
        Input(f1, UserXX)
        Input(f1, UserYY)

        Input(f1, ImgHyoFlg)

        Input(f1, TrsFlg)
        Input(f1, TrsColor)
        Input(f1, TopHyo)

        Input(f1, 初回登録)
        FileClose(f1)
        ' The entry width is the digit count of the upper bound K_TB2. Str of 9999 is " 9999",
        ' trimmed to 4 characters, so CCSTG becomes "8888" and HHSTG becomes "****". A bound
        ' longer than 8 characters makes Substring throw, which lands in E1.
        keta2 = Trim(Str(K_TB2))
        Set_Keta = keta2.Length
        CCSTG = CCSTG8.Substring(0, Set_Keta)
        HHSTG = HHSTG8.Substring(0, Set_Keta)

        ' N_HON and ATA_KAZU are rebuilt here from the loaded K_HON, before anything else consults
        ' them.
        N_HON_SET()

        ' Lays out the drawing order from position 1. Tiers are taken from 11 down to 0, each
        ' repeated K_HON times, so with the defaults positions 1-10 are tier 4, 11-17 tier 3,
        ' 18-22 tier 2, 23-25 tier 1 and 26 tier 0. This is the same split FileInit writes into
        ' the record file. GamJunA and GamJunB copy that tier's K_DIS and L_DIS.
        sc1 = 1
        For sc2 = 11 To 0 Step -1
            If K_HON(sc2) > 0 Then
                For Sakin = 1 To K_HON(sc2)
                    Jundat(sc1) = sc2
                    GamJunA(sc1) = K_DIS(sc2)
                    GamJunB(sc1) = L_DIS(sc2)
                    Onam = CInt(sc1) & " " & CInt(GamJunA(sc1)) & " " & CInt(Jundat(sc1))
                    sc1 = sc1 + 1
                Next
            End If
        Next
        ' AtaUse(c1) is 1 only when the stored path names an existing file; a blank or missing
        ' path gives 0.
        For c1 = 0 To 13 '0-13
            If System.IO.File.Exists(AtaGamNm(c1)) = True Then
                AtaUse(c1) = 1
            Else
                AtaUse(c1) = 0
            End If
        Next
        Exit Sub
E1:
        ' Reached from any failing Input. Values read before the failure stay in place until
        ' KanKyouInit overwrites them.
        r1 = MsgBox("データが不正です！(DATAREAD)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "設定読込")
        FileClose(f1)
        r1 = MsgBox("環境設定データを初期設定に戻します。", MsgBoxStyle.Exclamation, "びびんご")
        KanKyouInit()
    End Sub
    ''' <summary>
    ''' Sets every setting to its default, saves them through DataSet and reports the reset. The
    ''' font and position defaults are scaled from Gam_H, and the user size comes from Gam_W and
    ''' Gam_H, so both must be set before this runs. DataSet's error handler also calls this, and
    ''' its static flag stops that from repeating.
    ''' </summary>
    Public Sub KanKyouInit()
        Dim r1 As Integer
        Dim c1 As Integer
        TyuSyu = 2
        SND1 = My.Application.Info.DirectoryPath & "\" & "start1.wav"
        SND2 = My.Application.Info.DirectoryPath & "\" & "stop1.wav"
        SND3 = My.Application.Info.DirectoryPath & "\" & "reach1.wav"
        SND4 = My.Application.Info.DirectoryPath & "\" & "s1.wav"
        SND5 = My.Application.Info.DirectoryPath & "\" & "s2.wav"
        SND6 = My.Application.Info.DirectoryPath & "\" & "s3.wav"
        AtaSlv1 = 1
        AtaSlv2 = 3
        AtaSlv3 = 12

        GSC1 = 16777215
        GSC2 = 0
        GSC3 = 16777215
        GSC4 = 32768
        GSCFontName = "Segoe UI Symbol"
        GSCFontBold = False
        GSCFontItalic = False
        GSCMsg = True
        GSCtry = True

        BKX(0) = 3997957
        SCX(0) = 16777215
        BKX(1) = 5374215
        SCX(1) = 16777215
        BKX(2) = 7012618
        SCX(2) = 16777215
        BKX(3) = 5636359
        SCX(3) = 16777215
        BKX(4) = 3997957
        SCX(4) = 16777215

        HyoInt = 15
        FrsInt = 20
        StpTime = 6
        SndUse = True
        FrsUse = True
        HyoHow = True
        StpChk = True
        StartAst = True

        PSET1 = True
        PSET2 = False
        PSET3 = True
        PSET4 = False '7.0では非表示
        Phyox = "サンプルビンゴ大会"
        Psuu = 1
        PrinterX = ""

        Set_Keta = 4

        K_HON(0) = 1
        K_HON(1) = 3
        K_HON(2) = 5
        K_HON(3) = 7
        K_HON(4) = 10
        K_HON(5) = 0
        K_HON(6) = 0
        K_HON(7) = 0
        K_HON(8) = 0
        K_HON(9) = 0
        K_HON(10) = 0
        K_HON(11) = 0
        K_COL(0) = 255
        K_COL(1) = 16711680
        K_COL(2) = 65535
        K_COL(3) = 65280
        K_COL(4) = 16776960
        K_COL(5) = &H80000005
        K_COL(6) = &H80000005
        K_COL(7) = &H80000005
        K_COL(8) = &H80000005
        K_COL(9) = &H80000005
        K_COL(10) = &H80000005
        K_COL(11) = &H80000005
        K_NAM(0) = "１等"
        K_NAM(1) = "２等"
        K_NAM(2) = "３等"
        K_NAM(3) = "４等"
        K_NAM(4) = "５等"
        K_NAM(5) = ""
        K_NAM(6) = ""
        K_NAM(7) = ""
        K_NAM(8) = ""
        K_NAM(9) = ""
        K_NAM(10) = ""
        K_NAM(11) = ""
        K_DIS(0) = 1
        K_DIS(1) = 1
        K_DIS(2) = 1
        K_DIS(3) = 1
        K_DIS(4) = 1
        K_DIS(5) = 0
        K_DIS(6) = 0
        K_DIS(7) = 0
        K_DIS(8) = 0
        K_DIS(9) = 0
        K_DIS(10) = 0
        K_DIS(11) = 0
        L_DIS(0) = 1
        L_DIS(1) = 1
        L_DIS(2) = 1
        L_DIS(3) = 1
        L_DIS(4) = 1
        L_DIS(5) = 0
        L_DIS(6) = 0
        L_DIS(7) = 0
        L_DIS(8) = 0
        L_DIS(9) = 0
        L_DIS(10) = 0
        L_DIS(11) = 0
        K_CK1 = True
        MsLR = True
        BkGamUse = False
        MsHyo = True
        IcnUse = True
        HyoFlz = 3
        StartST = "次は"
        Gdir = IO.Path.Combine(My.Application.Info.DirectoryPath, "gam")
        GamSize = 75
        RcsvFl = My.Application.Info.DirectoryPath & "\sample.csv"
        RcsvRetu = 2
        ' Int truncates the fraction. With a Gam_H of 768, Fsize1 and Fsize2 become 76, FitcY1
        ' becomes 153 and FitcY2 becomes 384.
        Dim fz As Short = Int(Gam_H / 10)
        Fsize1 = fz
        Fsize2 = fz
        Fitch1 = 1
        Fitch2 = 1
        fz = Int(Gam_H / 5)
        FitcY1 = fz
        fz = Int(Gam_H / 2)
        FitcY2 = fz
        FHet1 = 142
        FHet2 = 142
        StartMOJI1 = "＊＊＊＊＊"
        StartMOJI2 = "＊＊＊＊＊"
        K_TA1 = 1
        K_TA2 = 75
        K_TB1 = 1000
        K_TB2 = 9999
        K_TC1 = 1
        K_TC2 = 30
        K_TD1 = 1
        K_TD2 = 75

        Lmar5 = 120
        Tmar5 = 80
        LogFileName = My.Application.Info.DirectoryPath & "\" + "bbinlog.csv"
        CntiStp = False
        CntiTime = 1
        SlowTime = 5
        SlowAdd = 10
        ReachT3 = 5
        DINT1 = 10
        TINT1 = 50
        LastTime = 3
        DINT2 = 5

        Bck1(0) = 255
        Bck1(1) = 8404992
        Bck1(2) = 16512
        Bck1(3) = 65535
        Bck1(4) = 16711680
        Bck1(5) = 255

        Fck1(0) = 8454143
        Fck1(1) = 16777215
        Fck1(2) = 16777088
        Fck1(3) = 16777215
        Fck1(4) = 16777215
        Fck1(5) = 16777215

        ReachNo = 3
        Stpfrs = 4
        Kakatpritu = 50
        AtaGamNm(0) = ""
        AtaGamNm(1) = ""
        AtaGamNm(2) = ""
        AtaGamNm(3) = ""
        AtaGamNm(4) = ""
        AtaGamNm(5) = ""
        AtaGamNm(6) = ""
        AtaGamNm(7) = ""
        AtaGamNm(8) = ""
        AtaGamNm(9) = ""
        AtaGamNm(10) = ""
        AtaGamNm(11) = ""
        AtaGamNm(12) = ""
        AtaGamNm(13) = ""
        DsaGamFl = True
        UpGamUse = False
        UpGamFlName = ""
        ExtNumSuu = 0
        For c1 = 1 To 200
            ExtNum(c1) = 0
        Next
        DisPlayMode = False
        MemoryGam = False
        FlNameHyo = 0
        WinnerCK = False
        InstaFL = ""
        MojiKind = 0

        UserSize = False
        UserSzXX = Gam_W
        UserSzYY = Gam_H
        UserItch = False
        UserXX = 0
        UserYY = 0

        ImgHyoFlg = 0
        TrsFlg = False
        TrsColor = RGB(0, 0, 0)
        TopHyo = False
        初回登録 = False
        ' Saving here also recomputes the tier totals, because DataSet calls N_HON_SET after
        ' writing.
        DataSet()
        N_HON_SET()
        r1 = MsgBox("環境設定データを初期設定にしました！", MsgBoxStyle.Information, "びびんご")
    End Sub

    ''' <summary>
    ''' Builds N_HON as suffix sums of K_HON from tier 11 down, and ATA_KAZU as the total of all 12
    ''' tiers, which equals N_HON(0). The defaults 1, 3, 5, 7, 10 give N_HON(4)=10, N_HON(3)=17,
    ''' N_HON(2)=22, N_HON(1)=25 and ATA_KAZU=26.
    ''' </summary>
    Private Sub N_HON_SET()
        N_HON(11) = K_HON(11)
        N_HON(10) = N_HON(11) + K_HON(10)
        N_HON(9) = N_HON(10) + K_HON(9)
        N_HON(8) = N_HON(9) + K_HON(8)
        N_HON(7) = N_HON(8) + K_HON(7)
        N_HON(6) = N_HON(7) + K_HON(6)
        N_HON(5) = N_HON(6) + K_HON(5)
        N_HON(4) = N_HON(5) + K_HON(4)
        N_HON(3) = N_HON(4) + K_HON(3)
        N_HON(2) = N_HON(3) + K_HON(2)
        N_HON(1) = N_HON(2) + K_HON(1)
        N_HON(0) = N_HON(1) + K_HON(0)

        ATA_KAZU = 0
        For sc1 As Short = 0 To 11
            ATA_KAZU = ATA_KAZU + K_HON(sc1)
        Next
    End Sub

    ''' <summary>
    ''' Loads the participant CSV named by RcsvFl with a delimited-field parser using code page 1200
    ''' (UTF-16 little-endian). Fields 1 to 5 of each row go to Oname1, Oname2, Ninum, Odata1 and
    ''' Odata2 at the row's 1-based position, and extra fields are ignored. It then sets the entry
    ''' range to 1 through the row count, indexes the tier-bound rows and may show a summary. F5 is
    ''' used only in that summary.
    ''' </summary>
    Public Function XdataR(ByVal FL As Integer, ByVal F5 As Integer) As Long
        Dim parse As Microsoft.VisualBasic.FileIO.TextFieldParser
        Dim srline() As String
        Dim field As String
        Dim NA As Integer
        Dim NO As Integer
        Dim F2 As Integer
        Dim r1 As Long
        Dim sc3 As Integer
        Dim autoChanger As System.Text.Encoding
        autoChanger = System.Text.Encoding.GetEncoding(1200)
        parse = New Microsoft.VisualBasic.FileIO.TextFieldParser(RcsvFl, autoChanger)
        parse.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
        parse.SetDelimiters(",")
        NO = 0
        F2 = 0
        XdataR = 0
        Try
        Do Until parse.EndOfData
            srline = parse.ReadFields()
            ' Reset per row, so a row with fewer than three fields is bound to no tier. A
            ' non-numeric third field fails the conversion, and the exception leaves this function
            ' after the parser is closed.
            Ninum(NO + 1) = 0
            For Each field In srline
                Select Case F2
                    Case 0
                        Oname1(NO + 1) = field
                    Case 1
                        Oname2(NO + 1) = field
                    Case 2
                        Ninum(NO + 1) = field
                    Case 3
                        Odata1(NO + 1) = field
                    Case 4
                        Odata2(NO + 1) = field
                End Select
                F2 = F2 + 1
            Next
            F2 = 0
            NO = NO + 1
            ' Stops after the 100000th row, so the 1-based writes stay within the 0 to 100000
            ' arrays.
            If NO >= 100000 Then
                r1 = MsgBox("100000件以上の読み込みはできません！", MsgBoxStyle.Critical, "読込件数のＭＡＸ")
                G_Uty_end = 2
                Exit Do
            End If
        Loop
        Finally
            parse.Close()
        End Try
        ' The row count becomes the entry range K_TC1 to K_TC2 and the number of entries in use.
        LCOUNT = NO    '外部データカウンター
        K_THON = LCOUNT
        K_TC1 = 1
        K_TC2 = K_THON
        USENM = K_THON
        G_Uty_end = 1
        '-----------------------------------------------
        For NA = 0 To 12
            NiAT(NA) = 0
            For F2 = 0 To 20
                NiATS(NA, F2) = 0
            Next
        Next
        '-----------------------------------------------
        G_Uty_end = 1
        NiniSousuu = 0
        ' Only the first 100 rows are checked for a tier number. Each row whose third field is 1
        ' to 12 is added to NiniKazu, and it is also listed under that tier while the tier has
        ' fewer than 20 entries, so NiniSousuu can exceed the listed total. For example, rows 3
        ' and 7 both marked 2 give NiAT(2)=2, NiATS(2,1)=3, NiATS(2,2)=7 and NiniKazu(1..2)=3,7.
        For NO = 1 To 100
            If NO > LCOUNT Then Exit For
            sc3 = Ninum(NO)
            If 1 <= sc3 And sc3 <= 12 Then
                NiniSousuu = NiniSousuu + 1
                NiniKazu(NiniSousuu) = NO
                If NiAT(sc3) < 20 Then
                    NiAT(sc3) = NiAT(sc3) + 1
                    NiATS(sc3, NiAT(sc3)) = NO
                End If
            End If
        Next

        '-----------------------------------------------
        If FL = 0 Then
            ' An FL of 0 asks whether to show the loaded data and opens set_fx modally on Yes.
            ' Other FL values load without this prompt, though error messages still appear.
            Dim cnt1 As String = "読込列数 : " & F5
            Dim cnt2 As String = "読込件数 : " & LCOUNT
            Dim cnt3 As String = "任意設定数 : " & NiniSousuu
            Dim msg As String = "データを表示しますか？"
            r1 = MsgBox(cnt1 & vbCrLf & cnt2 & vbCrLf & cnt3 & vbCrLf & msg, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "読込結果")
            If r1 = DialogResult.Yes Then
                set_fx.ShowDialog()
            End If
        End If
        ' Returns 3 when there are fewer rows than the prize count ATA_KAZU, and 1 otherwise.
        If ATA_KAZU > K_TC2 Then
            r1 = MsgBox("外部データ数が当たりの設定数に足りません！", MsgBoxStyle.Critical, "設定の誤り")
            G_Uty_end = 3
        Else
            G_Uty_end = 1
        End If
        XdataR = G_Uty_end
    End Function

    ''' <summary>
    ''' Loads the same tables as XdataR through sequential Input on RcsvFl, taking exactly F5 values
    ''' per record (1 to 5) in this order: name, second name, tier number, then two data fields.
    ''' Each record advances NO from 0, so entries are stored from index 1. DoEvents runs after each
    ''' record so the window keeps repainting during long loads. The entry range, tier index,
    ''' summary and return value follow the same rules as XdataR.
    ''' </summary>
    Public Function NDataR(ByVal FL As Integer, ByVal F5 As Integer) As Long
        Dim NO As Integer
        Dim NA As Long
        Dim F2 As Long
        Dim r1 As Long
        Dim sc3 As Long
        Dim f1 As Integer = FreeFile()
        Dim cnt1, cnt2, cnt3 As String
        Dim s1 As String
        Dim s2, s3, s4 As String
        Dim msg As String
        Dim Onum1 As Integer
        s1 = ""
        s2 = ""
        Onum1 = 0
        s3 = ""
        s4 = ""

        FileClose(f1)
        FileOpen(f1, RcsvFl, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Try
        Do While Not EOF(f1)
            If F5 = 1 Then
                Input(f1, s1)
                NO = NO + 1
                Oname1(NO) = s1
            End If
            If F5 = 2 Then
                Input(f1, s1)
                Input(f1, s2)
                NO = NO + 1
                Oname1(NO) = s1
                Oname2(NO) = s2
            End If
            If F5 = 3 Then
                Input(f1, s1)
                Input(f1, s2)
                ' Reading into the Integer Onum1 converts the third value. Text that is not a
                ' number raises an error that passes to the caller once Finally has closed the
                ' file.
                Input(f1, Onum1)
                NO = NO + 1
                Oname1(NO) = s1
                Oname2(NO) = s2
                Ninum(NO) = Onum1
            End If
            If F5 = 4 Then
                Input(f1, s1)
                Input(f1, s2)
                Input(f1, Onum1)
                Input(f1, s3)
                NO = NO + 1
                Oname1(NO) = s1
                Oname2(NO) = s2
                Ninum(NO) = Onum1
                Odata1(NO) = s3
            End If
            If F5 = 5 Then
                Input(f1, s1)
                Input(f1, s2)
                Input(f1, Onum1)
                Input(f1, s3)
                Input(f1, s4)
                NO = NO + 1
                Oname1(NO) = s1
                Oname2(NO) = s2
                Ninum(NO) = Onum1
                Odata1(NO) = s3
                Odata2(NO) = s4
            End If
            If NO >= 100000 Then
                r1 = MsgBox("100000件以上の読み込みはできません！", MsgBoxStyle.Critical, "読込件数のＭＡＸ")
                G_Uty_end = 2
                Exit Do
            End If
            System.Windows.Forms.Application.DoEvents()
        Loop
        Finally
            FileClose(f1)
        End Try
        K_THON = NO
        K_TC1 = 1
        K_TC2 = K_THON
        USENM = K_THON
        G_Uty_end = 1
        '-----------------------------------------------
        For NA = 0 To 12
            NiAT(NA) = 0
            For F2 = 0 To 20
                NiATS(NA, F2) = 0
            Next
        Next
        '-----------------------------------------------
        G_Uty_end = 1
        NiniSousuu = 0
        For NA = 1 To 100
            ' Only rows read with a third field (F5 of 3 or more) carry a tier number.
            If F5 < 3 Or NA > NO Then Exit For
            sc3 = Ninum(NA)
            If 1 <= sc3 And sc3 <= 12 Then
                NiniSousuu = NiniSousuu + 1
                NiniKazu(NiniSousuu) = NA
                If NiAT(sc3) < 20 Then
                    NiAT(sc3) = NiAT(sc3) + 1
                    NiATS(sc3, NiAT(sc3)) = NA
                End If
            End If
        Next
        '-----------------------------------------------
        LCOUNT = NO
        If FL = 0 Then
            cnt1 = "読込列数 : " & F5
            cnt2 = "読込件数 : " & NO
            cnt3 = "任意設定数 : " & NiniSousuu
            msg = "データを表示しますか？"
            r1 = MsgBox(cnt1 & vbCrLf & cnt2 & vbCrLf & cnt3 & vbCrLf & msg, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "読込結果")
            If r1 = DialogResult.Yes Then
                set_fx.ShowDialog()
            End If
        End If
        ' ATA_KAZU comes from N_HON_SET, so the tier counts must be loaded before this check. With
        ' 26 winners and 20 rows, the function returns 3.
        If ATA_KAZU > K_TC2 Then
            r1 = MsgBox("外部データ数が当たりの設定数に足りません！", MsgBoxStyle.Critical, "設定の誤り")
            G_Uty_end = 3
        Else
            G_Uty_end = 1
        End If

        Return G_Uty_end
    End Function

    ''' <summary>
    ''' Parses an exported text list read as UTF-16. Each line equal to one of three fixed marker
    ''' strings starts a new record, and the second and third lines after the marker become
    ''' Lstr1/Oname1 and Lstr2/Oname2 for that record. Lines before the first marker are skipped.
    ''' With an FL of 0 it shows set_fx when at least two records were found and returns; otherwise
    ''' it writes the pairs to a CSV next to the executable. The return value is LCOUNT minus 1.
    ''' </summary>
    Public Function DataReadInstagram(ByVal FL As Integer, ByVal InstaFname As String) As Long
        Dim sr As System.IO.StreamReader
        Dim tLine As String
        Dim txtFilePath As String
        Dim Sno As Long = 0
        Dim k, SnoM As Integer
        Dim sw As System.IO.StreamWriter
        Dim i As Integer
        Dim c As Long
        Dim z As Long
        Dim Csv As String = String.Empty
        LCOUNT = 0
        On Error GoTo E1
        Dim autoChanger As System.Text.Encoding
        autoChanger = System.Text.Encoding.GetEncoding(1200)
        sr = New System.IO.StreamReader(InstaFname, autoChanger)
        Do While sr.Peek() >= 0

            tLine = sr.ReadLine()
            ' After the increment below, the marker line itself counts as k = 1, so k values 3 and
            ' 4 are the second and third lines after it.
            If tLine = "フォロワー" Or tLine = "フォロー中" Or tLine = "フォローする" Then
                LCOUNT = LCOUNT + 1
                k = 0
            End If
            If LCOUNT < 1 Then
            Else
                k = k + 1
                If k = 3 Then
                    Lstr1(LCOUNT) = tLine
                    Oname1(LCOUNT) = Lstr1(LCOUNT)
                End If
                If k = 4 Then
                    Lstr2(LCOUNT) = tLine
                    Oname2(LCOUNT) = Lstr2(LCOUNT)
                End If
                If LCOUNT = SnoM Then
                Else
                    SnoM = LCOUNT
                End If
            End If
        Loop
        Sno = LCOUNT - 1
        sr.Close()
        If FL = 0 Then
            If LCOUNT >= 2 Then
                set_fx.ShowDialog()
            End If
            Return Sno
        End If
        ' From here FL is nonzero. The output file is overwritten each time (append is False) and
        ' written as UTF-16.
        txtFilePath = My.Application.Info.DirectoryPath & "\" & "instagram.csv"
        sw = New System.IO.StreamWriter(txtFilePath,
            False, System.Text.Encoding.GetEncoding(1200))
        i = FreeFile()
        FileClose(i)
        FileOpen(i, RcsvFl, OpenMode.Append, OpenAccess.Default, OpenShare.Default, -1)
        ' Writes "first,second" for each record, skipping records where both are empty. A line
        ' break is written only after records before the last, so the file normally ends without
        ' one.
        For c = 1 To LCOUNT

            If (Lstr1(c) <> "") Or (Lstr2(c) <> "") Then
                sw.Write(Lstr1(c))
                sw.Write(",")
                sw.Write(Lstr2(c))
                If c < LCOUNT Then
                    sw.Write(vbCrLf)
                End If
            End If
        Next
        sw.Close()
        FileClose(i)
        z = MsgBox("変換しました！" & vbCrLf & txtFilePath & "を作成しました。", MsgBoxStyle.Information, "データ変換")
        Return Sno
E1:
        ' Any error closes whatever was opened and returns Sno, which is still 0 if the failure
        ' came during reading.
        If sr IsNot Nothing Then sr.Close()
        If sw IsNot Nothing Then sw.Close()
        If i > 0 Then FileClose(i)
        z = MsgBox("変換エラー！", MsgBoxStyle.Critical, "ファイルエラー")
        Return Sno
    End Function

    ''' <summary>
    ''' When TestVer is set, each call has about a one-in-five chance (Rnd below 0.2) of showing a
    ''' notice and adding 1 to Test_Cnt. The ninth such notice is followed by a second message. Once
    ''' Test_Cnt reaches 20, a final message is shown and End stops the whole program.
    ''' </summary>
    Public Sub MSGHYO()
        Dim msg1 As String = "試用版の連続使用はできません。正規の製品をご購入してください。 "
        Dim msg2 As String = "ここでソフトは終了します。使用しない場合はソフトを消去してください。"
        Dim msg3 As String = "動作の検証を続ける場合は、再度、立ち上げれば抽選は継続されます。"
        Dim r As Long
        ' Randomize reseeds from the system timer, so the chance falls differently between runs.
        Randomize()
        If TestVer = True Then

            If Rnd() < 0.2 Then
                r = MsgBox("このソフトは試用版です。" + vbCrLf + "製品のご購入方法はヘルプをご覧ください。", MsgBoxStyle.Exclamation, "制限")
                Test_Cnt = Test_Cnt + 1
                If Test_Cnt = 9 Then
                    r = MsgBox("このソフトは試用版です。" + vbCrLf + "試用の範囲を越えた使用はできません。", MsgBoxStyle.Exclamation, "制限")
                End If
            End If
            If Test_Cnt >= 20 Then
                r = MsgBox(msg1 + vbCrLf + msg2 + vbCrLf + msg3, MsgBoxStyle.Exclamation, "終了")
                End
            End If

        End If
    End Sub
End Module
