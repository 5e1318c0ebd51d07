''' <summary>
''' Fills a list with one numbered row per entry from 1 to LCOUNT, adding more columns as RcsvRetu
''' rises; the title shows the font in use.
''' </summary>
Public Class set_fx

    Private Sub set_fx_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub set_fx_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.LIST1.Width = Me.Width
        Me.LIST1.Font = New Font(GSCFontName, 9)

        Dim i As Integer
        Dim i2 As String

        For i = 1 To LCOUNT
            ' Pads the number and keeps the last five characters, so Str(7), which is " 7",
            ' becomes "    7" and the rows line up.
            i2 = XString.Right("     " + Str(i), 5)
            ' When RcsvRetu is below 1, no row is added.
            If RcsvRetu = 1 Then
                Me.LIST1.Items.Add(i2 + "  " + Oname1(i))
            End If
            If RcsvRetu = 2 Then
                Me.LIST1.Items.Add(i2 + "  " + Oname1(i) + "  " + Oname2(i))
            End If
            If RcsvRetu >= 3 Then
                Me.LIST1.Items.Add(i2 & "  " & Oname1(i) & "  " & Oname2(i) & "  " & Ninum(i))
            End If
        Next i

        Me.LIST1.Font = New Font(GSCFontName, 9)

        Me.Text = "読込結果 / " + GSCFontName
    End Sub

    Private Sub LIST1_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As EventArgs) Handles LIST1.SelectedIndexChanged
    End Sub


End Class
