''' <summary>
''' Loads the K_TD2 draw images listed in Gname, starting at index 1, into IGX, and also into IGX4
''' and IGX16 when UseG4 and UseG16 are set. Progress appears on LB1, and a CmdBrk click offers
''' cancelling after each image. Shown first checks that the image count covers ATA_KAZU; if not, it
''' sets G_Uty_end to 3 and closes. Otherwise G_Uty_end ends as 1 on completion or 2 on cancel, and
''' a load error shows a message and ends the program.
''' </summary>
Public Class guty2
    Dim ReadBrk As Boolean                      '一時中断(F)
    Private Sub guty2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub guty2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadBrk = False
    End Sub

    Private Sub GAMEN_SET()                          '抽選画像の読込
        ' The arrays are rebuilt with slots 0 to 1000 on every run, so a K_TD2 above 1000 raises
        ' an index error inside the loop and jumps to erto.
        ReDim IGX(1000)
        ReDim IGX4(1000)
        ReDim IGX16(1000)
        Dim im As Bitmap, gamen_du As Long
        Dim Mes1 As String, Mes2 As String, Mes3 As String
        Dim K_BT As Long
        Dim ima_w As Integer, ima_h As Integer
        On Error GoTo erto
        ima_w = Int(GamSize * Gam_W / 100)
        ima_h = Int(GamSize * Gam_H / 100)
        ' The progress label multiplies this by the running index a. At a = 5 with 2,359,296 bytes
        ' per image, it shows Int(11,796,480 / 1000000) = 11 MB.
        K_BT = ima_w * ima_h * 24 / 8                                               '４Ｍｂのバイト単位(768*1024,24bit)

        For a As Long = 1 To K_TD2

            im = New Bitmap(Gname(a))

            IGX(a) = New Bitmap(im)               '処理が追いつかない時は中断
            If UseG4 = True Then IGX4(a) = New Bitmap(im)
            If UseG16 = True Then IGX16(a) = New Bitmap(im)
            Application.DoEvents()
            LB1.Text = "読込画像数 " & Str(a) & " / " & Int(a * K_BT / 1000000) & "MB"

            If ReadBrk = True Then                                                  '中断処理
                gamen_du = MsgBox("読み込みを中断しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo)
                If gamen_du = vbYes Then
                    G_Uty_end = 2                                                    '中断
                    ' Shrinking the arrays drops the pictures loaded so far, released first.
                    im.Dispose()
                    ' The loop runs through a because slot a was filled before the check. The ?.
                    ' operator skips slots that were never set, such as IGX4 entries when UseG4 is
                    ' off.
                    For b As Long = 1 To a
                        IGX(b)?.Dispose() : IGX4(b)?.Dispose() : IGX16(b)?.Dispose()
                    Next
                    ReDim IGX(1) : ReDim IGX4(1) : ReDim IGX16(1)
                    Me.Close()
                    Exit Sub
                Else
                    ReadBrk = False
                End If
            End If

            If Not IsNothing(im) Then                                               '後処理
                im.Dispose()
                im = Nothing
            End If

        Next

        G_Uty_end = 1
        '最後に枚数容量の確認用のメッセージを表示
        Mes1 = "枚数合計　" & Format(K_TD2, "#") & "枚"
        Mes2 = "容量合計　" & Format(Int(K_TD2 * K_BT / 1000000), "#") & "MB"
        gamen_du = MsgBox(Mes1 & Chr(13) & Chr(10) & Mes2, MsgBoxStyle.Information, "抽選画像チェック")
        Me.Close()
        Exit Sub
erto:
        Mes1 = "画像の取り込みができませんでした！"
        Mes2 = "画面設定(解像度、色など)、メモリー量等を再確認してください。"
        Mes3 = "ディスクモードで利用又は画面の解像度をさげてください。"
        gamen_du = MsgBox(Mes1 & vbCrLf & Mes2 & vbCrLf & Mes3, MsgBoxStyle.Critical, "制限")
        End

    End Sub

    Private Sub guty2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If ATA_KAZU > K_TD2 Then                                                '設定の誤りがないかを確認
            Dim gamen_du As Long
            gamen_du = MsgBox("画像数が当たりの設定数に足りません！" & vbCrLf & _
                              "当たりの設定数:" & ATA_KAZU & vbCrLf & _
                              "画像数:" & K_TD2, MsgBoxStyle.Critical, "設定の誤り")

            G_Uty_end = 3                                                    '中断
            ' Close is queued in the same way as the load, so it runs after Shown returns. The
            ' value 3 marks a count mismatch, apart from the 1 and 2 that GAMEN_SET sets.
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If
        BeginInvoke(New MethodInvoker(AddressOf GAMEN_SET))
    End Sub

    Private Sub CmdBrk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBrk.Click
        ReadBrk = True          '中断ON
    End Sub

    Private Sub LB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB1.Click

    End Sub
End Class
