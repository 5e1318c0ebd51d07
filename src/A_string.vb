''' <summary>
''' VB-style Left, Mid and Right helpers built on String.Substring. They treat positions as 1-based
''' and clip to the string instead of throwing when the request runs past its end.
''' </summary>
Public Class A_string
    Public Shared Function Left(ByVal stTarget As String, ByVal iLength As Integer) _
            As String

        '文字列の長さの方が大きければ
        If stTarget.Length >= iLength Then
            Return stTarget.Substring(0, iLength)
        Else
            Return stTarget
        End If
    End Function

    Public Shared Function Mid(ByVal stTarget As String, ByVal iStart As Integer) _
            As String
        '文字列の長さの方が大きければ
        If stTarget.Length >= iStart Then
            Return stTarget.Substring(iStart - 1)
        Else
            Return String.Empty
        End If
    End Function

    Public Shared Function Mid(ByVal stTarget As String, ByVal iStart As Integer, _
       ByVal iLength As Integer) As String

        '文字列の長さの方が大きければ
        If stTarget.Length >= iStart Then
            ' Mid("abcdef", 5, 4) would need up to position 8, so only "ef" is returned.
            If stTarget.Length >= iStart + iLength - 1 Then
                Return stTarget.Substring(iStart - 1, iLength)
            Else
                Return stTarget.Substring(iStart - 1)
            End If
        Else
            Return String.Empty
        End If
    End Function

    Public Shared Function Right(ByVal stTarget As String, ByVal iLength As Integer) _
            As String

        '文字列の長さの方が大きければ
        If stTarget.Length >= iLength Then
            ' Right("abcdef", 2) takes from index 4, giving "ef".
            Return stTarget.Substring(stTarget.Length - iLength)
        Else
            Return stTarget
        End If
    End Function
End Class
