''' <summary>
''' Plays the configured sounds and keeps the record files and the image list in step with the
''' program's global arrays. KAZKAZ.REC and BOZBOZ.REC are random-access files of 20-byte data2
''' records. Each scan reads at most 1000 records and treats b1 = -1 as the end marker. The read
''' functions fill global arrays, and the write functions update a file record together with its
''' matching array entry. SearchGamFL gathers image names from Gdir, sets the shown range and its
''' digit count, then calls DataSet, and GnameSet writes the gathered names to GNAME.TXT.
''' </summary>
Module bbinuty
    '*** SND制御 ***
    Public Sub SndGO(ByVal NM As Integer)
        ' Errors from Audio.Play, such as a missing file, go to the handler, which shows that
        ' sound's file name with the error text.
        On Error GoTo SndGO_Error

        ' CntiStp silences every sound, whatever SndUse says.
        If CntiStp = True Then
            Exit Sub
        End If

        If SndUse = True Then

            ' An NM outside 0–5 plays nothing.
            If NM = 0 Then
                My.Computer.Audio.Play(SND1, AudioPlayMode.Background)
            End If
            If NM = 1 Then
                My.Computer.Audio.Play(SND2, AudioPlayMode.Background)
            End If
            If NM = 2 Then
                My.Computer.Audio.Play(SND3, AudioPlayMode.Background)
            End If
            If NM = 3 Then
                My.Computer.Audio.Play(SND4, AudioPlayMode.Background)
            End If
            If NM = 4 Then
                My.Computer.Audio.Play(SND5, AudioPlayMode.Background)
            End If
            If NM = 5 Then
                My.Computer.Audio.Play(SND6, AudioPlayMode.Background)
            End If
        End If
Exit Sub

SndGO_Error:

        If NM = 0 Then MsgBox(SND1 & " : " & Err.Description)
        If NM = 1 Then MsgBox(SND2 & " : " & Err.Description)
        If NM = 2 Then MsgBox(SND3 & " : " & Err.Description)
        If NM = 3 Then MsgBox(SND4 & " : " & Err.Description)
        If NM = 4 Then MsgBox(SND5 & " : " & Err.Description)
        If NM = 5 Then MsgBox(SND6 & " : " & Err.Description)

    End Sub
    Public Sub SndSTP()
        If SndUse = True Then
            My.Computer.Audio.Stop()
        End If
    End Sub

    '*** ファイルI/O ***
    Public Function DataGetNM() As Long
        Dim FNo As Integer
        Dim FN As String
        Dim X1 As Short
        Dim data2 As New data2
        'Open a file
        FNo = FreeFile()
        On Error GoTo DataGet_Error
        FN = My.Application.Info.DirectoryPath + "\KAZKAZ.REC"
        FileClose(FNo)
        FileOpen(FNo, FN, OpenMode.Random, , , 20)
        ' Loads records into Predat, PlayTime and PDone up to the first b1 = -1, which is itself
        ' stored in Predat. X1 ends as that marker's record number, or 1001 when none is found, so
        ' the number of valid records is X1 - 1.
        For X1 = 1 To 1000
            FileGet(FNo, data2, X1) 'Get data
            Predat(X1) = data2.b1
            If Predat(X1) = -1 Then Exit For
            PlayTime(X1) = data2.d1
            PDone(X1) = data2.e1
        Next X1
        FileClose(FNo)
        Return X1

' This path has no Return, so the function yields 0 after the message.
DataGet_Error:
        Dim X2 As Short
        X2 = MsgBox("データが不正です！(SHOKIDATA)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "データ読込")
        FileClose(FNo)
    End Function
    Public Function DataPutNM(ByVal n1 As Long, ByVal n2 As Long) As Long
        Dim FNo As Integer
        Dim FN As String
        Dim data1 As New data2, ZERONM As Long
        On Error GoTo DATAPUT_Error
        'Open a file 
        FNo = FreeFile()
        On Error GoTo DATAPUT_Error
        ZERONM = 0
        FN = My.Application.Info.DirectoryPath + "\KAZKAZ.REC"
        FileClose(FNo)
        FileOpen(FNo, FN, OpenMode.Random, , , 20)
        ' Reads record n2 first, so e1 is written back unchanged and only b1 and the time stamp d1
        ' are replaced.
        FileGet(FNo, data1, n2)
        data1.b1 = n1
        data1.d1 = Now
        Predat(n2) = n1
        FilePut(FNo, data1, n2) 'Put display
        ' ZERONM becomes n2 only after FilePut succeeds, so the caller gets n2 on success and 0 on
        ' any error.
        ZERONM = n2
        FileClose(FNo)
        Return ZERONM
DATAPUT_Error:
        Dim X1 As Short
        X1 = MsgBox("データが不正です！(DATAPUT)" & vbCrLf & Err.Description, MsgBoxStyle.Critical, "データ登録")
        FileClose(FNo)
        Return ZERONM
    End Function
    Public Function WinnerSet(ByVal n1 As Long, ByVal n2 As Boolean) As Boolean
        Dim FN As String
        Dim FNo As Integer
        Dim data As New data2
        Dim errFC As Boolean = False
        FNo = FreeFile()
        Try

            FN = My.Application.Info.DirectoryPath + "\KAZKAZ.REC"
            FileClose(FNo)
            FileOpen(FNo, FN, OpenMode.Random, , , 20)
            ' Read-modify-write of record n1, where only e1 changes and PDone(n1) mirrors it.
            FileGet(FNo, data, n1)
            If n2 = True Then
                PDone(n1) = True
                data.e1 = True
            Else
                PDone(n1) = False
                data.e1 = False
            End If
            FilePut(FNo, data, n1) 'Put display
            FileClose(FNo)
        Catch exx As Exception
            MsgBox(exx.Message, MsgBoxStyle.Critical, "当選確認登録エラー")
            errFC = True
            FileClose(FNo)
        End Try
        ' True only when an exception was caught.
        Return errFC
    End Function
    Public Function DataPutBoz(ByVal n1 As Long, ByVal n2 As Long) As Long
        Dim FNo As Integer
        Dim FN As String
        Dim data2 As New data2, BozNM As Long, PreBoz As Long
        'Open a file
        FNo = FreeFile()
        FN = My.Application.Info.DirectoryPath + "\BOZBOZ.REC"
        FileClose(FNo)
        FileOpen(FNo, FN, OpenMode.Random, , , 20)
        ' Appends by overwriting the first record whose b1 is -1 with n1, n2 and the current time,
        ' and caches each scanned b1 in BozDat. It returns the index written, or 1001 if none of
        ' the 1000 records held the marker.
        For BozNM = 1 To 1000
            FileGet(FNo, data2, BozNM)
            PreBoz = data2.b1
            BozDat(BozNM) = PreBoz
            If PreBoz = -1 Then
                data2.b1 = n1
                data2.c1 = n2
                data2.d1 = Now
                FilePut(FNo, data2, BozNM) 'Put display
                BozDat(BozNM) = n1
                Exit For
            End If
        Next BozNM
        FileClose(FNo)
        Return BozNM
    End Function
    Public Function DataGetBoz() As Long
        Dim FNo As Integer
        Dim FN As String
        Dim data2 As New data2, BozCnt As Long, PreBoz As Long
        'Open a file
        FNo = FreeFile()
        FN = My.Application.Info.DirectoryPath + "\BOZBOZ.REC"
        FileClose(FNo)
        FileOpen(FNo, FN, OpenMode.Random, , , 20)
        ' Fills BozDat, BozNM and BozPlayTime up to and including the -1 record. It returns that
        ' record's index, or 1001 when none exists.
        For BozCnt = 1 To 1000
            FileGet(FNo, data2, BozCnt)
            PreBoz = data2.b1
            BozDat(BozCnt) = PreBoz
            BozNM(BozCnt) = data2.c1
            BozPlayTime(BozCnt) = data2.d1
            If PreBoz = -1 Then
                Exit For
            End If
        Next BozCnt
        FileClose(FNo)
        Return BozCnt
    End Function

    '*** その他
    Public Function NowAtari(ByVal NM As Integer) As Integer
        Dim KK1 As Integer
        ' Scans from 11 down to 0 and returns the highest index whose N_HON value is at least NM,
        ' or 11 when none is. For example, with N_HON(11) = 5 and N_HON(10) = 40, NM = 30 gives
        ' 10.
        NowAtari = 11
        For KK1 = 11 To 0 Step -1
            If NM <= N_HON(KK1) Then
                NowAtari = KK1
                Exit For
            End If
        Next
    End Function

    Public Sub SearchGamFL()
        Dim TNM As Integer
        Dim GAM3 As String
        Dim fname As Object
        On Error GoTo SearchGamFL_Error

        Dim GAM As Object = Gdir + "\"
        Dim X1 As Short
        fname = Dir(GAM)
        Do While fname <> ""
            If fname <> "." And fname <> ".." Then
                If (GetAttr(GAM & fname) And vbDirectory) = 0 Or (GetAttr(GAM & fname) And vbDirectory) = vbReadOnly Then
                    ' Prefixing "aaaa" lets Right take four characters even from very short names,
                    ' so the last four characters are compared upper-cased as the extension.
                    GAM3 = UCase(XString.Right("aaaa" + Trim(fname), 4))
                    If GAM3 = ".BMP" Or GAM3 = ".GIF" Or GAM3 = ".JPG" Or GAM3 = ".PNG" Then
                        ' Gname and Gnamehyo hold at most 1000 entries. The next image shows the
                        ' message and ends the scan, and the names already found are still used.
                        If TNM >= 1000 Then
                            X1 = MsgBox("1000以上の画像処理はできません。", MsgBoxStyle.Information, "制限")
                            Exit Do
                        End If
                        TNM = TNM + 1
                        Gname(TNM) = IO.Path.Combine(Gdir, fname)
                        Gnamehyo(TNM) = FileNameGet(Gname(TNM))
                    End If
                End If
            End If
            fname = Dir()
        Loop
        ' K_TD1..K_TD2 becomes the range of found images, and Set_Keta the digit count of that
        ' total. For example, 250 images give 3, and 0 images give 1.
        K_TD1 = 1
        K_TD2 = TNM
        Set_Keta = 1
        If K_TD2 >= 10 Then Set_Keta = 2
        If K_TD2 >= 100 Then Set_Keta = 3
        If K_TD2 >= 1000 Then Set_Keta = 4
        If K_TD2 >= 10000 Then Set_Keta = 5
        If K_TD2 >= 100000 Then Set_Keta = 6
        DataSet()
        Exit Sub

SearchGamFL_Error:

        ' After an error, K_TD1, K_TD2 and Set_Keta keep their old values and DataSet is not
        ' called.
        X1 = MsgBox("データが不正です！", vbCritical)

    End Sub
    Public Sub GnameSet()
        Dim FN As String
        Dim FNo As Integer
        Dim BNM As Short
        FNo = FreeFile()
        On Error GoTo GNAMEPUT_Error
        FN = My.Application.Info.DirectoryPath + "\GNAME.TXT"
        FileClose(FNo)
        FileOpen(FNo, FN, OpenMode.Output)
        ' Writes Gname(1) through Gname(K_TD2), one per line, so the list must be filled first.
        ' WriteLine encloses each string in quotes.
        For BNM = 1 To K_TD2
            WriteLine(FNo, Gname(BNM))
        Next BNM
        FileClose(FNo)
        Exit Sub
GNAMEPUT_Error:
        Dim X1 As Short
        X1 = MsgBox("データが不正です！(GNAME.TXT)" & vbCrLf & Err.Description, MsgBoxStyle.Critical)
        FileClose(FNo)
    End Sub
    Public Function FileNameGet(ByVal DM As String) As String
        Dim FNM As String
        Dim POP1 As Integer
        FileNameGet = ""
        If DM = "" Then Exit Function
        FNM = System.IO.Path.GetFileName(DM)
        ' Cuts at the first dot, not the last. For example, "a.b.png" gives "a", and a name
        ' without a dot gives "".
        POP1 = InStr(FNM, ".")
        If POP1 = 0 Then Exit Function
        FileNameGet = Left(FNM, POP1 - 1)

    End Function
    Public Function ColChg(ByVal N1 As Long, ByVal N2 As Long) As Long
        Dim CR1 As Long, CG1 As Long, CB1 As Long, CR2 As Long, CG2 As Long, CB2 As Long
        'sky COLOR @
        CR1 = N1 And &HFF&
        CG1 = (N1 And &HFF00&) \ &H100&
        CB1 = (N1 And &HFF0000) \ &H10000
        'sun COLOR @
        CR2 = N2 And &HFF&
        CG2 = (N2 And &HFF00&) \ &H100&
        CB2 = (N2 And &HFF0000) \ &H10000
        CR2 = CR2 + Int((CR1 - CR2) / 4)
        CG2 = CG2 + Int((CG1 - CG2) / 4)
        CB2 = CB2 + Int((CB1 - CB2) / 4)
        Return RGB(CR2, CG2, CB2)
    End Function
End Module
