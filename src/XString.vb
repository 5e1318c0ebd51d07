''' <summary>
''' Static helpers that mimic the classic VB Left, Mid and Right with 1-based start positions,
''' returning the whole string or the available tail instead of throwing when the requested length
''' runs past the end; a start below 1 or a negative length still goes to Substring unchecked.
''' </summary>
Public Class XString

    Public Shared Function Left(ByVal stTarget As String, ByVal iLength As Integer) As String
        If iLength > stTarget.Length Then : Return stTarget
        Else : Return stTarget.Substring(0, iLength)
        End If
    End Function

    Public Shared Function Mid(ByVal stTarget As String, ByVal iStart As Integer) As String
        If iStart > stTarget.Length Then : Return String.Empty
        Else : Return stTarget.Substring(iStart - 1)
        End If
    End Function

    Public Shared Function Mid(ByVal stTarget As String, ByVal iStart As Integer, ByVal iLength As Integer) As String
        If iStart > stTarget.Length Then : Return String.Empty
        Else
            ' A span running past the end is cut to the tail, e.g. Mid("abcdef", 5, 4) gives
            ' 5+4-1=8 > 6, so Substring(4) returns "ef".
            If iStart + iLength - 1 > stTarget.Length Then : Return stTarget.Substring(iStart - 1)
            Else : Return stTarget.Substring(iStart - 1, iLength)
            End If
        End If
    End Function

    Public Shared Function Right(ByVal stTarget As String, ByVal iLength As Integer) As String
        If iLength > stTarget.Length Then : Return stTarget
        Else : Return stTarget.Substring(stTarget.Length - iLength)
        End If
    End Function
End Class
