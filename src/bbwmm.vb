Imports System.Management

''' <summary>
''' Collects hardware and operating-system details through WMI into module-level fields, turns them
''' into a machine identifier, and checks 20-character keys against digit formulas. Get_WMI must run
''' before SikiSet, which reads the SK_ and CK_ fields, sets OS_Level and the CL1/CL2 pieces, and
''' writes bbinsys.DemID. VolSet reads OS_Level, so it only chooses a path after SikiSet has run.
''' wakuwaku1 and wakuwaku2 test a key D2 against the digits of D1, whose layout matches DemID. Both
''' use MlCal2009 for one check and call MIXPRG on their passing path.
''' </summary>
Module bbwmm

    ''' <summary>
    ''' CL2 slots 1 to 8 hold the two-character parts and CL1 slots 1 to 3 the single-digit parts of
    ''' the identifier SikiSet builds; being module-level, they keep their values between calls.
    ''' </summary>
    Public CL1(25), CL2(25) As String

    ''' <summary>
    ''' Get_WMI fills these with the ToString text of WMI properties; they are typed Object, but
    ''' SikiSet treats each as a string when it sums character codes.
    ''' </summary>
    Public SK_DiskSize, SK_DiskSerial, SK_Pname, SK_Pid, SK_BoadPrd, SK_BoadVer As Object
    Public SK_OSVER, SK_OSSerial, SK_OSInstDate As Object
    Public CK_Ositch1, CK_Ositch2 As String
    Public SK_Model, SK_Memry As Object
    Public SK_CID1, SK_CID2 As Object
    ''' <summary>
    ''' 1 for an XP caption, 2 for Vista, 3 for 7 through 11, 5 when no caption matched; stays 0
    ''' until SikiSet runs.
    ''' </summary>
    Public OS_Level As Integer
    Public strComputerName, strManufacturer, strSystemType, strTPM As String


    ''' <summary>
    ''' Runs six WMI queries in turn. For each, the loop copies properties from every returned
    ''' instance, so the last instance wins, except for the disk and processor queries, which stop
    ''' after the first.
    ''' </summary>
    Public Sub Get_WMI()

        Dim objManagementObject As Management.ManagementObject
        Dim objMgmtCollection As Management.ManagementObjectCollection
        Dim objMgmtObjEnumerator As Management.ManagementObjectCollection.ManagementObjectEnumerator
        Dim objMgmtSearcher1 As New Management.ManagementObjectSearcher
        Dim objMgmtSearcher2 As New Management.ManagementObjectSearcher
        Dim objMgmtSearcher3 As New Management.ManagementObjectSearcher
        Dim objMgmtSearcher4 As New Management.ManagementObjectSearcher
        Dim objMgmtSearcher51 As New Management.ManagementObjectSearcher
        Dim objMgmtSearcher52 As New Management.ManagementObjectSearcher
        Dim i As Short

        objMgmtSearcher1.Query.QueryString = "SELECT * FROM Win32_OperatingSystem"
        ' Get runs the query here; the Try that follows makes sure the enumerator is disposed even
        ' if reading a property throws.
        objMgmtCollection = objMgmtSearcher1.Get 'WMI情報格納ループ
        Try
            objMgmtObjEnumerator = objMgmtCollection.GetEnumerator
            While objMgmtObjEnumerator.MoveNext
                objManagementObject = CType(objMgmtObjEnumerator.Current, Management.ManagementObject)
                strComputerName = objManagementObject("csname").ToString()
                SK_OSVER = objManagementObject("caption").ToString
                SK_OSSerial = objManagementObject("serialnumber").ToString
                SK_OSInstDate = objManagementObject("installdate").ToString
                CK_Ositch1 = objManagementObject("systemdirectory").ToString
                CK_Ositch2 = objManagementObject("windowsdirectory").ToString
            End While
        Finally
            If Not objMgmtObjEnumerator Is Nothing Then
                objMgmtObjEnumerator.Dispose()
            End If
        End Try
        '--Win32_LogicalDisk
        objMgmtSearcher2.Query.QueryString = "Select * from Win32_LogicalDisk"
        objMgmtCollection = objMgmtSearcher2.Get
        Try
            objMgmtObjEnumerator = objMgmtCollection.GetEnumerator
            While objMgmtObjEnumerator.MoveNext
                objManagementObject = CType(objMgmtObjEnumerator.Current, Management.ManagementObject)
                SK_DiskSize = objManagementObject("size").ToString
                SK_DiskSerial = objManagementObject("volumeserialnumber").ToString
                ' i starts at 0, so after the first disk it is 1 and the jump to s1 leaves the
                ' loop; only the first logical disk returned is kept.
                i = i + 1
                If i >= 1 Then
                    GoTo s1
                End If
            End While
s1:
        Finally
            If Not objMgmtObjEnumerator Is Nothing Then objMgmtObjEnumerator.Dispose()
        End Try
        '--CPU
        objMgmtSearcher3.Query.QueryString = "Select * from Win32_Processor"
        objMgmtCollection = objMgmtSearcher3.Get
        Try
            objMgmtObjEnumerator = objMgmtCollection.GetEnumerator
            While objMgmtObjEnumerator.MoveNext
                objManagementObject = CType(objMgmtObjEnumerator.Current, Management.ManagementObject)
                SK_Pname = objManagementObject("name").ToString
                SK_Pid = objManagementObject("ProcessorId").ToString
                ' i carries over from the disk loop, so it is already 1 after one disk and the
                ' jump fires on the first processor; with no disks it goes from 0 to 1, with the
                ' same result.
                i = i + 1
                If i >= 1 Then
                    GoTo s2
                End If
            End While
s2:
        Finally
            If Not objMgmtObjEnumerator Is Nothing Then objMgmtObjEnumerator.Dispose()
        End Try
        '--Win32_BaseBoard
        objMgmtSearcher4.Query.QueryString = "Select * from Win32_BaseBoard"
        objMgmtCollection = objMgmtSearcher4.Get
        Try
            objMgmtObjEnumerator = objMgmtCollection.GetEnumerator
            ' Unlike the disk and processor loops, this loop and the next two run to the end, so
            ' with several instances the last one's values remain.
            While objMgmtObjEnumerator.MoveNext
                objManagementObject = CType(objMgmtObjEnumerator.Current, Management.ManagementObject)
                SK_BoadPrd = objManagementObject("Product").ToString
                SK_BoadVer = objManagementObject("Version").ToString
            End While
        Finally
            If Not objMgmtObjEnumerator Is Nothing Then objMgmtObjEnumerator.Dispose()
        End Try
        '--Win32_ComputerSystemProduct
        objMgmtSearcher51.Query.QueryString = "Select * from Win32_ComputerSystemProduct"
        objMgmtCollection = objMgmtSearcher51.Get
        Try
            objMgmtObjEnumerator = objMgmtCollection.GetEnumerator
            While objMgmtObjEnumerator.MoveNext
                objManagementObject = CType(objMgmtObjEnumerator.Current, Management.ManagementObject)
                SK_CID1 = objManagementObject("IdentifyingNumber").ToString
                SK_CID2 = objManagementObject("UUID").ToString
            End While
        Finally
            If Not objMgmtObjEnumerator Is Nothing Then objMgmtObjEnumerator.Dispose()
        End Try
        '--Win32_ComputerSystem
        objMgmtSearcher52.Query.QueryString = "SELECT * FROM Win32_ComputerSystem"
        objMgmtCollection = objMgmtSearcher52.Get
        Try
            objMgmtObjEnumerator = objMgmtCollection.GetEnumerator
            While objMgmtObjEnumerator.MoveNext
                objManagementObject = CType(objMgmtObjEnumerator.Current, Management.ManagementObject)
                strManufacturer = objManagementObject("manufacturer").ToString
                SK_Model = objManagementObject("model").ToString
                ' TotalPhysicalMemory is kept as its decimal text, which SikiSet later sums
                ' character by character.
                SK_Memry = objManagementObject("TotalPhysicalMemory").ToString
            End While
        Finally
            If Not objMgmtObjEnumerator Is Nothing Then objMgmtObjEnumerator.Dispose()
        End Try

    End Sub

    '2019ボリュームコントロール
    Public Function VolSet() As Boolean
        ' OS_Level comes from SikiSet; if it is still 0, neither branch runs and VolSndNam keeps
        ' its previous value, yet True is returned anyway.
        If OS_Level = 1 Then
            bbinmain.VolSndNam = "\windows\system32\sndvol32.exe /s"
        End If
        If OS_Level >= 2 Then
            bbinmain.VolSndNam = "\windows\system32\sndvol.exe"
        End If
        VolSet = True
    End Function


    '2009.5.18 for mixprogram
    Private Function MlCal2009(ByVal n1 As Integer, ByVal n2 As Integer, ByVal n3 As Integer, ByVal n4 As Integer, ByVal n5 As Integer, ByVal n6 As Integer) As Integer
        Dim wa As Integer
        ' Returns 0 when n1 equals the last digit of n2+n3+n4+n5+n6, else -1; callers test it in
        ' an If, where -1 counts as True and so means a mismatch. Example: 3+4+5+6+7 = 25 and 25
        ' Mod 10 = 5, so n1 = 5 gives 0.
        If n1 = (n2 + n3 + n4 + n5 + n6) Mod 10 Then
            wa = 0
        Else : wa = -1
        End If

        MlCal2009 = wa

    End Function

    ''' <summary>
    ''' システムチェック
    ''' </summary>

    Public Function SikiSet() As Boolean
        Dim w0, w1, w2, w3, w4, w5, w6, w7, w8, w9, ws, ws2, ws3, ws4, ws5 As String
        w0 = "DiskSize:" & SK_DiskSize & vbCrLf
        w1 = "DiskSerial:" & SK_DiskSerial & vbCrLf
        w2 = "Pname:" & SK_Pname & vbCrLf
        w3 = "Pid:" & SK_Pid & vbCrLf

        w4 = "BoadPrd:" & SK_BoadPrd & vbCrLf
        w5 = "BoadVer:" & SK_BoadVer & vbCrLf
        w6 = "OSVER:" & SK_OSVER & vbCrLf
        w7 = "OSInstDate:" & SK_OSInstDate & vbCrLf

        w8 = "Ositch1:" & CK_Ositch1 & vbCrLf
        w9 = "Ositch2:" & CK_Ositch2 & vbCrLf

        ws = "Model:" & SK_Model & vbCrLf
        ws2 = "Memry:" & SK_Memry & vbCrLf

        ws3 = "CID1:" & SK_CID1 & vbCrLf
        ws4 = "CID2:" & SK_CID2 & vbCrLf

        ws5 = "Serial:" & SK_OSSerial

        '>>>>>ca1>>>>>>>>CL1>>>>>>>

        'CL2(2)=system info
        If InStr(SK_OSVER, "Windows XP") > 0 Then
            ' A later matching test would override an earlier one, though a caption matches at
            ' most one of these; CL2(1) becomes the two-digit OS code that leads the identifier.
            OS_Level = 1
            CL2(1) = "31"
        End If
        If InStr(SK_OSVER, "Windows Vi") > 0 Then
            OS_Level = 2
            CL2(1) = "32"
        End If
        If InStr(SK_OSVER, "Windows 7") > 0 Then
            OS_Level = 3
            CL2(1) = "33"
        End If
        If InStr(SK_OSVER, "Windows 8") > 0 Then
            OS_Level = 3
            CL2(1) = "34"
        End If
        If InStr(SK_OSVER, "Windows 10") > 0 Then
            OS_Level = 3
            CL2(1) = "35"
        End If
        If InStr(SK_OSVER, "Windows 11") > 0 Then
            OS_Level = 3
            CL2(1) = "36"
        End If
        ' When no caption matched on a first call, CL2(1) holds no number, so Val gives 0 and the
        ' unknown-OS code and level are used.
        If Val(CL2(1)) = 0 Then
            OS_Level = 5
            CL2(1) = "37"
        End If

        '=====
        CL2(2) = Right("00" & SK_DiskSize, 2)
        Dim i As Integer
        Dim j As Long
        Dim q1, q2, q3, q4, q5, q6 As Integer
        j = 0
        ' CL2(2) above is the last two characters of the disk-size text. Each block from here sums
        ' the character codes of one field and keeps the last two digits of the sum, zero-padded.
        ' Example: "AB" gives 65 + 66 = 131, so "0000131" yields "31"; an empty field gives "00".
        q1 = Len(SK_Pname)
        For i = 1 To q1
            j = j + Asc(Mid(SK_Pname, i, 1))
        Next
        CL2(3) = Right("0000" & Trim(Str(j)), 2)

        '2
        j = 0
        q2 = Len(SK_Model)
        For i = 1 To q2
            j = j + Asc(Mid(SK_Model, i, 1))
        Next
        CL2(4) = Right("0000" & Trim(Str(j)), 2)

        '3
        j = 0
        q3 = Len(SK_Memry)
        For i = 1 To q3
            j = j + Asc(Mid(SK_Memry, i, 1))
        Next
        CL2(5) = Right("0000" & Trim(Str(j)), 2)

        '4
        j = 0
        q6 = Len(SK_Pid)
        For i = 1 To q6
            j = j + Asc(Mid(SK_Pid, i, 1))
        Next
        CL2(6) = Right("0000" & Trim(Str(j)), 2)

        '5
        j = 0
        q4 = Len(SK_OSSerial)
        For i = 1 To q4
            j = j + Asc(Mid(SK_OSSerial, i, 1))
        Next
        CL2(7) = Right("0000" & Trim(Str(j)), 2)

        ' An OS serial whose code sum ends in 00, an empty serial included, stops here with False,
        ' and DemID is not written.
        If CL2(7) = "00" Then
            Return False
        End If

        '6
        j = 0
        q5 = Len(SK_BoadPrd)
        For i = 1 To q5
            j = j + Asc(Mid(SK_BoadPrd, i, 1))
        Next
        CL2(8) = Right("0000" & Trim(Str(j)), 2)
        '<<<<<<<<<<<<<<<<<<<<


        CL1(1) = Trim(Str(Val(Right("0" & SK_DiskSerial, 1))))

        'DemID2
        j = 0
        ' CL1(1) above takes only the last character of the disk serial; Val turns a non-digit
        ' such as a hex letter into 0, so it is always one digit.
        Dim j2, j3 As Integer
        j2 = Len(SK_Pid)
        For i = 1 To j2
            j = j + Asc(Mid(SK_Pid, i, 1))
        Next
        ' Same sum as for CL2(6), but only its final digit is kept here.
        CL1(2) = Right("0000" & Trim(Str(j)), 1)

        'DemID3
        j = 0
        j3 = Len(SK_CID1)
        For i = 1 To j3
            j = j + Asc(Mid(SK_CID1, i, 1))
        Next
        CL1(3) = Right("0000" & Trim(Str(j)), 1)

        ' The layout is six two-character parts, a hyphen, two two-character parts and three
        ' single digits: 12 + 1 + 7 = 20 characters, with the hyphen at position 13. That is the
        ' length wakuwaku1 and wakuwaku2 demand of D1.
        bbinsys.DemID = CL2(1) & CL2(2) & CL2(3) & CL2(4) & CL2(5) & CL2(6) & "-" & CL2(7) & CL2(8) & CL1(1) & CL1(2) & CL1(3)

        Return True

    End Function


    Public Function MLCHEK1(ByVal n1 As Integer, ByVal n2 As Integer) As Boolean
        MLCHEK1 = False
        ' True when n1 differs from n2 Mod 6; for example n2 = 14 gives 2, so n1 = 2 returns
        ' False.
        If n1 <> n2 Mod 6 Then
            MLCHEK1 = True
        End If
    End Function

    Public Function GetString(s As String, Optional eos As String = vbNullChar) As String
        ' 文字列sに含まれているeos以降の文字を削除する
        Dim er As Long = InStr(s, eos)
        ' Keeps the part before the first eos. With the default, text from a null-terminated
        ' buffer is cut at the terminator, e.g. "abc" & vbNullChar & "xyz" gives "abc". When eos
        ' is not found, s is returned unchanged.
        If er >= 1 Then GetString = Left(s, er - 1) Else GetString = s

    End Function

    Public Function wakuwaku1(ByVal D1 As String, ByVal D2 As String, ByVal d3 As String) As Boolean
        Dim hosu(0 To 20) As Integer
        Dim m2(0 To 20) As Integer
        Dim m3(0 To 20) As Integer
        Dim cc(0 To 22) As String
        Dim i As Short
        Dim ii, k As Integer

        wakuwaku1 = False
        ' All three arguments must be exactly 20 characters, otherwise the function ends with
        ' False.
        If (Len(D1) <> 20) Or (Len(D2) <> 20) Or (Len(d3) <> 20) Then GoTo US30

        ' hosu takes the digits of D1 at positions 1 to 12 and 14 to 20; position 13 is skipped,
        ' and Val turns any non-digit into 0.
        For i = 1 To 12 Step 1
            hosu(i) = Val(Mid$(D1, i, 1))
        Next

        ' hosu(1) is then forced to 1, so the first character of D1 never affects the result.
        hosu(1) = "1"
        ' D2 layout: two letters, ten digits into m2(3..12), a hyphen at position 13, then seven
        ' digits into m2(14..20).
        cc(1) = Mid$(D2, 1, 1)
        cc(2) = Mid$(D2, 2, 1)
        For i = 3 To 12 Step 1
            m2(i) = Val(Mid$(D2, i, 1))
        Next
        cc(13) = Mid$(D2, 13, 1)
        For i = 14 To 20 Step 1
            hosu(i) = Val(Mid$(D1, i, 1))
            m2(i) = Val(Mid$(D2, i, 1))
        Next

        ' m3(1) and m3(2) are 0, and m3(11) and m3(15) cancel each other, so these terms add
        ' nothing to the sums below.
        m3(0) = 8
        m3(6) = 3
        m3(8) = 2
        m3(10) = 6
        For i = 1 To 5
            m3(i) = 0
        Next
        m3(11) = 5
        m3(15) = 5

sy1:

        ' If either prefix letter differs, cc(13) is overwritten so the hyphen test at sy30 fails.
        ' Otherwise the loop counts k to 11, and the k <= 1 jump back is not taken.
        For ii = 0 To 10 Step 1
            If cc(1) <> "S" Then
                cc(13) = "x"
                GoTo sy30
            End If
            If cc(2) <> "J" Then
                cc(13) = "x"
                GoTo sy30
            End If
            k = k + 1
        Next
        If k <= 1 Then GoTo sy1

        '----------
        If m2(4) <> (hosu(1) + hosu(2) + hosu(3) + hosu(16) + m3(1)) Mod 9 Then GoTo US30

        ' Each check here requires one D2 digit to equal a sum of D1 digits modulo a small number;
        ' the first mismatch exits with False. Example for the m2(4) check above: with hosu(1) =
        ' 1, D1 digits 2 and 3 at positions 2 and 3, and 4 at position 16, the sum is 10 and 10
        ' Mod 9 = 1, so D2 needs 1 at position 4.
        If m2(5) <> (hosu(4) + hosu(5) + hosu(6) + hosu(17)) Mod 7 Then GoTo US30

        If m2(6) <> (m3(2) + m2(3) + hosu(6) + hosu(18)) Mod 6 Then GoTo US30

        If m2(7) <> (m2(3) + hosu(3) + hosu(4) + hosu(5) + hosu(6) + hosu(7)) Mod 10 Then GoTo US30

        If m2(8) <> (m2(3) + hosu(3) + hosu(5)) Mod 3 Then GoTo US30

        If m2(9) <> (m2(3) + hosu(4) + hosu(6) + m3(11) - m3(15)) Mod 6 Then GoTo US30

        If m2(10) <> (hosu(14) + hosu(15)) Mod 4 Then GoTo US30

        If m2(11) <> (hosu(9) + hosu(11)) Mod 8 Then GoTo US30

        ' This check uses m2(9), a D2 digit already tied to D1 by an earlier check, so the two
        ' checks are chained.
        If m2(12) <> (m2(9) + hosu(10) + hosu(12)) Mod 3 Then GoTo US30

sy30:
        If cc(13) <> "-" Then GoTo US30

        ' Mod 9 yields only 0 to 8, so a 10 or 11 stored in m2(20) by the first two branches can
        ' never pass the m2(20) check, and the key is rejected.
        If m2(14) <> (hosu(8) + hosu(9) + hosu(10)) Mod 5 Then
            m2(20) = 10
        ElseIf m2(15) <> (m2(7) + hosu(14)) Mod 9 Then
            m2(20) = 11
        ElseIf m2(16) <> (m2(8) + hosu(15)) Mod 5 Then
            GoTo US30
        ElseIf MlCal2009(m2(17), m2(7), hosu(9), hosu(11), hosu(15), hosu(17)) Then
            GoTo US30
        Else
            m3(3) = m3(1) + m3(9)
            If m2(19) <> (hosu(14) + hosu(19) + m2(3)) Mod 9 Then GoTo US30
            Call MIXPRG()
        End If
        ' Reached after the 10 and 11 branches, or from the Else path once m2(19) has passed and
        ' MIXPRG has returned.
        If m2(20) <> (hosu(14) + hosu(20) + m2(3)) Mod 9 Then GoTo US30

        ' The function returns True only when this last check also passes.
        If m2(18) <> (m2(8) + hosu(10) + hosu(12) + hosu(14) + hosu(16) + hosu(18)) Mod 10 Then
            wakuwaku1 = False
        Else : wakuwaku1 = True
        End If

US30:
    End Function
    ''' <summary>
    ''' Same digit layout and flow as wakuwaku1, but the prefix letters are S and P, there is no
    ''' third argument, the first checks use different moduli, and an extra rule applies to m2(3).
    ''' </summary>
    Public Function wakuwaku2(ByVal D1 As String, ByVal D2 As String) As Boolean
        Dim hosu(0 To 20) As Integer
        Dim m2(0 To 20) As Integer
        Dim m3(0 To 20) As Integer
        Dim m4(0 To 8) As Integer
        Dim cc(0 To 22) As String
        Dim i As Short
        Dim ii, k As Integer

        wakuwaku2 = False
        If (Len(D1) <> 20) Or (Len(D2) <> 20) Then GoTo US90

        For i = 1 To 12 Step 1
            hosu(i) = Val(Mid$(D1, i, 1))
        Next

        cc(1) = Mid$(D2, 1, 1)
        cc(2) = Mid$(D2, 2, 1)
        For i = 3 To 12 Step 1
            m2(i) = Val(Mid$(D2, i, 1))
        Next
        cc(13) = Mid$(D2, 13, 1)
        For i = 14 To 20 Step 1
            hosu(i) = Val(Mid$(D1, i, 1))
            m2(i) = Val(Mid$(D2, i, 1))
        Next

        m3(0) = 8
        m3(6) = 3
        m3(8) = 2
        m3(10) = 6
        For i = 1 To 5
            m3(i) = 0
        Next
        m3(11) = 5
        m3(15) = 5

        ' During a fixed window based on the current date, one literal key is accepted without any
        ' of the digit checks.
        If (Year(Now()) = 2023) And (Month(Now()) >= 6) Then
            If D2 = "2023BSK99-BSK25-LL25" Then
                wakuwaku2 = True
                GoTo US90
            End If
        End If

sy1:

        For ii = 0 To 10 Step 1
            If cc(1) <> "S" Then
                cc(13) = "x"
                GoTo sy30
            End If
            If cc(2) <> "P" Then
                cc(13) = "x"
                GoTo sy30
            End If
            k = k + 1
        Next
        If k <= 1 Then GoTo sy1

        '----------
        If m2(4) <> (hosu(1) + hosu(2) + hosu(3) + hosu(16) + m3(1)) Mod 8 Then GoTo US90

        ' The moduli for positions 4 to 12 here are 8, 6, 5, 10, 2, 5, 3, 7 and 2, against 9, 7,
        ' 6, 10, 3, 6, 4, 8 and 3 in wakuwaku1.
        If m2(5) <> (hosu(4) + hosu(5) + hosu(6) + hosu(17)) Mod 6 Then GoTo US90

        If m2(6) <> (m3(2) + m2(3) + hosu(6) + hosu(18)) Mod 5 Then GoTo US90

        If m2(7) <> (m2(3) + hosu(3) + hosu(4) + hosu(5) + hosu(6) + hosu(7)) Mod 10 Then GoTo US90

        If m2(8) <> (m2(3) + hosu(3) + hosu(5)) Mod 2 Then GoTo US90

        If m2(9) <> (m2(3) + hosu(4) + hosu(6) + m3(11) - m3(15)) Mod 5 Then GoTo US90

        If m2(10) <> (hosu(14) + hosu(15)) Mod 3 Then GoTo US90

        If m2(11) <> (hosu(9) + hosu(11)) Mod 7 Then GoTo US90

        If m2(12) <> (m2(9) + hosu(10) + hosu(12)) Mod 2 Then GoTo US90

sy30:
        If cc(13) <> "-" Then GoTo US90

        If m2(14) <> (hosu(8) + hosu(9) + hosu(10)) Mod 5 Then
            m2(20) = 10
        ElseIf m2(15) <> (m2(7) + hosu(14)) Mod 9 Then
            m2(20) = 11
        ElseIf m2(16) <> (m2(8) + hosu(15)) Mod 5 Then
            GoTo US90
        ElseIf MlCal2009(m2(17), m2(7), hosu(9), hosu(11), hosu(15), hosu(17)) Then
            GoTo US90
        Else
            m3(3) = m3(1) + m3(9)
            If m2(19) <> (hosu(14) + hosu(19) + m2(3)) Mod 9 Then GoTo US90
            Call MIXPRG()
        End If
        If m2(20) <> (hosu(14) + hosu(20) + m2(3)) Mod 9 Then GoTo US90

        If m2(18) <> (m2(8) + hosu(10) + hosu(12) + hosu(14) + hosu(16) + hosu(18)) Mod 10 Then
            wakuwaku2 = False
        Else
            ' Even with every check passed, True needs the third character of D2 to be 1, 4 or 7
            ' to 9; the digits 0, 2, 3, 5 and 6 leave the result False.
            If m2(3) >= 7 Then
                wakuwaku2 = True
            End If
            If (m2(3) = 1) Or (m2(3) = 4) Then
                wakuwaku2 = True
            End If
        End If

US90:
    End Function

    ''' <summary>
    ''' Works only on its own local variables and returns no value to its callers.
    ''' </summary>
    Private Sub MIXPRG()
        Dim HR3, d, ID1, ret As Long
        Dim hh, ID3 As Integer
        Dim ll, oo, vv, carry As Integer
        Dim truecheck As Boolean
        Dim OQT, KQT, IDi, MSC As Integer
        Dim c(0 To 10), w1(0 To 10), w2(0 To 10) As Integer
        IDi = 1
        KQT = 1
        ' KQT is set to 1 just above, so control goes straight to mx77. truecheck is still False
        ' there, so the call ends without changing anything outside the procedure.
        If KQT = 1 Then GoTo mx77
        For MSC = 0 To 10
            Select Case IDi
                Case 0
                    If hh < ll Then
                        If w1(MSC) <= w2(MSC) Then
                            c(MSC) = 0
                        End If
                        Exit For
                    End If
                Case 1
                    If hh < ll Then
                        If w1(MSC) <= w2(MSC) Then
                            c(MSC) = 0
                        End If
                        Exit For
                    End If
            End Select
        Next
        If Not truecheck Then
            If oo >= vv Then
                For MSC = 10 To 0 Step -1
                    If w1(MSC) > w2(MSC) Then
                        If carry <= ID3 Then
                            OQT = 0
                        End If
                        GoTo mx77
                    End If
                Next
                ret = MsgBox("不明ロジック。処理を終了します。")
                Exit Sub
            Else
                If HR3 = 98 Then
                    d = ID1
                End If
            End If
        End If

mx77:
        If truecheck Then HR3 = 97
    End Sub


End Module
