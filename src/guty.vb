''' <summary>
''' Loads each background image whose AtaUse slot is 1 into BKIGX and reports the running count and
''' estimated size on LB1. Shown queues the load with BeginInvoke, so it starts after the form is
''' displayed. DoEvents inside the loop lets a CmdBrk click set ReadBrk, which is checked after each
''' image to offer cancelling. G_Uty_end ends as 1 when all 14 slots are processed and 2 on cancel.
''' A load error shows a message and ends the program.
''' </summary>
Public Class Guty
    Dim ReadBrk As Boolean                      '一時中断(F)
    Private Sub Guty_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Guty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadBrk = False
    End Sub

    Private Sub GAMEN_SET_BK()                          '背景画像の読込
        Dim im As Bitmap, gamen_du As Long
        Dim GAZU_KAZU As Short, Mes1 As String, Mes2 As String
        Dim K_BT As Long
        Dim ima_w As Integer, ima_h As Integer
        On Error GoTo erto
        ima_w = Int(GamSize * Gam_W / 100)
        ima_h = Int(GamSize * Gam_H / 100)
        ' This is the estimated bytes per image at 24 bits per pixel, with GamSize as a percentage
        ' of the screen. For example, GamSize 100 on 1024x768 gives 1024*768*3 = 2,359,296, so
        ' three images report 7 MB.
        K_BT = ima_w * ima_h * 24 / 8                                               '４Ｍｂのバイト単位(768*1024,24bit)

        GAZU_KAZU = 0

        For a As Integer = 0 To 13
            If Not (AtaUse(a) = 1) Then Continue For

            GAZU_KAZU = GAZU_KAZU + 1

            im = New Bitmap(AtaGamNm(a))

            ' New Bitmap(im) copies the pixels into a separate bitmap, so the file-backed im can
            ' be disposed below while BKIGX keeps the image.
            BKIGX(a) = New Bitmap(im)               '処理が追いつかない時は中断

            Application.DoEvents()
            LB1.Text = "読込画像数(背景) " & Str(GAZU_KAZU) & " / " & Int(GAZU_KAZU * K_BT / 1000000) & "MB"
            If ReadBrk = True Then                                                  '中断処理
                gamen_du = MsgBox("読み込みを中断しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
                ' G_Uty_end 2 means cancelled, 1 means finished.
                If gamen_du = vbYes Then
                    G_Uty_end = 2                                                    '中断
                    im.Dispose()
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
        Mes1 = "枚数合計　" & Format(GAZU_KAZU, "#") & "枚"
        Mes2 = "容量合計　" & Format(Int(GAZU_KAZU * K_BT / 1000000), "#") & "MB"
        gamen_du = MsgBox(Mes1 & Chr(13) & Chr(10) & Mes2, MsgBoxStyle.Information, "背景画像チェック")
        Me.Close()
        Exit Sub
erto:
        gamen_du = MsgBox("画像の取り込みができませんでした！" & vbCrLf & "画面設定(解像度、色など)、メモリー量等を再確認してください。", MsgBoxStyle.Critical, "制限")
        End

    End Sub

    Private Sub CmdBrk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBrk.Click
        ReadBrk = True          '中断ON
    End Sub

    Private Sub Guty_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        BeginInvoke(New MethodInvoker(AddressOf GAMEN_SET_BK))
    End Sub
End Class
