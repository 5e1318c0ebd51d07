''' <summary>
''' Holds shared globals and small helpers: two large string arrays, timing state, two delay
''' routines, a text trimmer and a control-array lookup. Both delays keep the UI responsive through
''' Application.DoEvents and stop early once FcEnd becomes True.
''' </summary>
Module bbinsys
    ' 【表示】
    Public Lstr1(30000) As String
    Public Lstr2(30000) As String
    ' 【システム関連】
    Public Declare Function timeGetTime Lib "winmm.dll" () As UInteger
    Public nStart As Long
    Public nEnd As Long
    Public FcEnd As Boolean
    Public LCOUNT As Integer

    Public WinKey As String
    Public WinPid As String
    Public WinVer As String
    Public WinPro As String
    Public CmpBios As String
    Public InstDate As String
    Public WinDrvSpc As Decimal
    Public DemID As String
    Public IDST As String

    ''' <summary>
    ''' Busy-waits until more than NM milliseconds have passed by timeGetTime, or until FcEnd is
    ''' set. Both exits set RtnFc to True, so the result is always True.
    ''' </summary>
    Public Function TMwaitMM(ByVal NM As Long) As Boolean
        Dim RtnFc As Boolean = False
        nStart = timeGetTime()
        Do While True
            nEnd = timeGetTime()
            If CDbl(nEnd) - CDbl(nStart) > NM Then
                RtnFc = True
                Exit Do
            End If
            If FcEnd = True Then
                RtnFc = True
                Exit Do
            End If
            Application.DoEvents()
        Loop
        Return RtnFc
    End Function
    Public Function WaitMM(ByVal NM As Integer) As Boolean
        Dim ICNT As Integer
        Dim iCnt2 As Integer
        Dim RtnFc As Boolean = False
        ' NM counts seconds, as NM*100 sleeps of 10 ms each. For example, NM = 3 gives 300
        ' iterations, about 3 s plus DoEvents time.
        iCnt2 = NM * 100
        For ICNT = 1 To iCnt2
            System.Threading.Thread.Sleep(10)
            If FcEnd = True Then Exit For
            Application.DoEvents()
        Next
        RtnFc = True
        Return RtnFc
    End Function
    ''' <summary>
    ''' Returns the text before the first eos, which defaults to a null char, or s unchanged when
    ''' eos is absent. For example, "ABC" &amp; vbNullChar &amp; "x" gives "ABC".
    ''' </summary>
    Public Function GetString(ByVal s As String, Optional ByVal eos As String = vbNullChar) As String
        Dim l As Integer
        l = InStr(s, eos)
        If l >= 1 Then
            Return Left(s, l - 1)
        Else
            Return s
        End If
    End Function

    Public Class CtrlArr
        Public Shared Function GetIndex(ByVal sender As Object, ByVal objCtrl() As Object) As Integer
            Dim iCnt As Integer

            For iCnt = 0 To UBound(objCtrl)
                If sender Is objCtrl(iCnt) Then
                    Return iCnt
                End If
            Next
            ' When sender is not in objCtrl, the loop leaves iCnt one past the last index, so
            ' callers get UBound + 1.
            Return iCnt
        End Function
    End Class
End Module
