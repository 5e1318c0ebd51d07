''' <summary>
''' Lets the user choose how large the display area is and where it sits on a Gam_W by Gam_H screen,
''' and previews that choice by scaling PIC2 inside PIC1. On load, DataRead fetches the shared
''' settings and they are copied into the option buttons and numeric boxes. Gamen_Set then sets
''' PIC1's proportions and the scale KeiSuu, which SubGamen_Set uses to redraw PIC2. Each option or
''' numeric change writes straight into the shared settings and redraws PIC2. CmdUpd_Click asks for
''' confirmation, copies the controls back, resets the Fsize, Fitch, FitcY and FHet values if the
''' size differs from the loaded one, and saves with DataSet.
''' </summary>
Public Class bbb_colgam
    ''' <summary>
    ''' Screen position of PIC1, captured by Gamen_Set; SubGamen_Set offsets PIC2 from it.
    ''' </summary>
    Private xx1 As Single
    Private yy1 As Single
    ''' <summary>
    ''' Size as loaded, kept so CmdUpd_Click can tell whether the user changed it.
    ''' </summary>
    Private PreXX5 As Single
    Private PreYY5 As Single
    ''' <summary>
    ''' Preview pixels per screen pixel, equal to PIC1.Height divided by Gam_H.
    ''' </summary>
    Private KeiSuu As Single

    Private Sub bbb_colgam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ## 設定画面開始

        ' ## 最大数設定
        NUM1.Maximum = Gam_W
        NUM2.Maximum = Gam_H
        NUM3.Maximum = Gam_W
        NUM4.Maximum = Gam_H

        ' ## データ読み込み
        DataRead()

        ' ## 画面解像度
        LB101.Text = "画面解像度:" & Gam_W & "×" & Gam_H & _
            "   表示フォント:" & GSCFontName

        ' ## 設定値の反映
        If UserSize = False Then
            ' Setting Checked here also raises the matching CheckedChanged handler, which rewrites
            ' the shared settings and redraws the preview.
            OPX1.Checked = True
            NUM1.Enabled = False
            NUM2.Enabled = False
            NUM3.Enabled = False
            NUM4.Enabled = False
        Else
            OPX2.Checked = True
            NUM1.Enabled = True
            NUM2.Enabled = True
            NUM3.Enabled = True
            NUM4.Enabled = True
        End If
        If UserItch = False Then
            OPZ1.Checked = True
        Else
            OPZ2.Checked = True
        End If
        If TrsFlg = True Then
            OPA1.Checked = True
        Else
            OPA2.Checked = True
        End If
        If TopHyo = True Then
            OPB1.Checked = True
        Else
            OPB2.Checked = True
        End If

        NUM1.Value = UserSzXX
        NUM2.Value = UserSzYY
        ' Taken before the user can edit anything, so it holds the saved size.
        PreXX5 = UserSzXX
        PreYY5 = UserSzYY
        NUM3.Value = UserXX
        NUM4.Value = UserYY

        ' ## 透過ファイル設定
        TransFlname = IO.Path.Combine(My.Application.Info.DirectoryPath, "trans7.png")

        ' Gamen_Set must run first because SubGamen_Set reads the xx1, yy1 and KeiSuu values it
        ' sets.
        Gamen_Set()
        SubGamen_Set()

    End Sub
    Private Sub Gamen_Set()
        Dim hyoK5 As Single
        Dim SYOK5 As Single

        hyoK5 = PIC1.Height
        ' Keeps PIC1's height and gives it the screen's aspect ratio, e.g. height 270 on 1920×1080
        ' gives width 480.
        SYOK5 = (hyoK5 * Gam_W) / Gam_H
        PIC1.Width = SYOK5
        xx1 = PIC1.Left
        yy1 = PIC1.Top

        ' With 270 and 1080 this is 0.25, so a 960×540 area previews as 240×135.
        KeiSuu = hyoK5 / Gam_H
        If TrsFlg = True Then
            If System.IO.File.Exists(TransFlname) = True Then
                ' The old image is disposed before it is replaced so that its file and GDI handles
                ' are released.
                PIC2.Image?.Dispose()
                PIC2.Image =
                    System.Drawing.Image.FromFile(TransFlname)
            End If
        Else
            PIC2.Image?.Dispose()
            PIC2.Image = Nothing
        End If

    End Sub
    Private Sub SubGamen_Set()

        ' When no custom size is chosen, PIC2 simply covers the whole of PIC1.
        If UserSize = True Then
            PIC2.Width = KeiSuu * UserSzXX
            PIC2.Height = KeiSuu * UserSzYY
            If UserItch = True Then
                PIC2.Left = xx1 + KeiSuu * UserXX
                PIC2.Top = yy1 + KeiSuu * UserYY
            Else
                ' Centred case: with KeiSuu 0.25 and 960×540 on 1920×1080, Left is xx1+120 and Top
                ' is yy1+67.5.
                PIC2.Left = xx1 + (KeiSuu * (Gam_W - UserSzXX)) / 2
                PIC2.Top = yy1 + (KeiSuu * (Gam_H - UserSzYY)) / 2
            End If
        Else
            PIC2.Left = xx1
            PIC2.Top = yy1
            PIC2.Width = PIC1.Width
            PIC2.Height = PIC1.Height
        End If
        PIC2.BackColor = ColorTranslator.FromWin32(GSC2)


    End Sub

    Private Sub OPZ1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPZ1.CheckedChanged

        If OPZ1.Checked = True Then
            UserItch = False

            ' Switching to centred writes the centred offsets into the position boxes, so they
            ' show the position actually used.
            UserXX = (Gam_W - UserSzXX) / 2
            UserYY = (Gam_H - UserSzYY) / 2
            NUM3.Value = UserXX
            NUM4.Value = UserYY
        Else
            UserItch = True
        End If
        Call SubGamen_Set()

    End Sub

    Private Sub OPX1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPX1.CheckedChanged
        If OPX1.Checked = True Then
            ' These assignments raise NUM1–NUM4 ValueChanged, and each of those redraws the
            ' preview on its own.
            NUM1.Value = Gam_W
            NUM2.Value = Gam_H
            NUM3.Value = 0
            NUM4.Value = 0

            UserSzXX = Gam_W
            UserSzYY = Gam_H
            UserXX = 0
            UserYY = 0
            UserSize = False
            NUM1.Enabled = False
            NUM2.Enabled = False
            NUM3.Enabled = False
            NUM4.Enabled = False

        Else
            UserSize = True
            NUM1.Enabled = True
            NUM2.Enabled = True
            NUM3.Enabled = True
            NUM4.Enabled = True

        End If
        Call SubGamen_Set()
    End Sub

    Private Sub NUM1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM1.ValueChanged

        ' Each numeric box updates its shared value immediately, so the preview follows the value
        ' as it is typed.
        UserSzXX = NUM1.Value
        Call SubGamen_Set()

    End Sub

    Private Sub NUM2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM2.ValueChanged

        UserSzYY = NUM2.Value
        Call SubGamen_Set()

    End Sub

    Private Sub NUM3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM3.ValueChanged

        UserXX = NUM3.Value
        Call SubGamen_Set()

    End Sub

    Private Sub NUM4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM4.ValueChanged

        UserYY = NUM4.Value
        Call SubGamen_Set()

    End Sub

    Private Sub LB101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB101.Click

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim result As Long
        Dim pp As Integer

        ' Any runtime error below jumps to ErrorTrap and shows its message instead of closing the
        ' form.
        On Error GoTo ErrorTrap

        result = MsgBox("設定を登録しますか？", vbYesNo Or MsgBoxStyle.Information, _
        "確認")
        If result <> vbYes Then
            Exit Sub
        End If

        ' 拡張設定 画面
        If OPX1.Checked = True Then
            UserSize = False
        Else
            UserSize = True
        End If
        If OPZ1.Checked = True Then
            UserItch = False
        Else
            UserItch = True
        End If

        ' 表示順 画面
        If OPB1.Checked = True Then
            TopHyo = True
        Else
            TopHyo = False
        End If

        ' 透過 画面
        If OPA1.Checked = True Then
            TrsFlg = True
        Else
            TrsFlg = False
        End If

        UserSzXX = NUM1.Value
        UserSzYY = NUM2.Value
        UserXX = NUM3.Value
        UserYY = NUM4.Value

        ' サイズ変更時（抽選_外部データ部分）
        If PreXX5 <> UserSzXX Or PreYY5 <> UserSzYY Then
            ' If the user declines here, nothing is saved and the form stays open.
            result = MsgBox("サイズが変更になりました。" & vbCrLf & _
            "抽選_外部データの表示位置とサイズが初期化されます。" & vbCrLf & _
            "よろしいですか？", vbYesNo Or MsgBoxStyle.Information, _
            "確認")
            If result <> vbYes Then
                Exit Sub
            End If
            ' All values derive from the new height, e.g. 540 gives Fsize 54, FitcY1 108, FitcY2
            ' 270 and FHet 72, with Fitch reset to 1.
            pp = Int(UserSzYY / 10)
            Fsize1 = pp
            Fsize2 = pp
            Fitch1 = 1
            Fitch2 = 1
            pp = Int(UserSzYY / 5)
            FitcY1 = pp
            pp = Int(UserSzYY / 2)
            FitcY2 = pp
            FHet1 = Int(UserSzYY / 7.5)
            FHet2 = Int(UserSzYY / 7.5)
        End If


        ' TrsColor is set from GSC1 only when TrsFlg is on, and is left unchanged otherwise.
        If TrsFlg = True Then
            TrsColor = GSC1
        End If

        ' Saves only after every shared value above has been written.
        DataSet()

        result = MsgBox("登録しました！", vbInformation, "画面設定")
        Me.Close()
        Exit Sub

ErrorTrap:

        ' Turns off error trapping so that a failure inside the message box is not trapped again.
        On Error GoTo 0
        result = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "画面設定")


    End Sub

    Private Sub OPA1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPA1.CheckedChanged
        If OPA1.Checked = True Then
            ' If the image file is missing, the previous image stays in place but the flag is
            ' still turned on.
            If System.IO.File.Exists(TransFlname) = True Then
                PIC2.Image?.Dispose()
                PIC2.Image =
                    System.Drawing.Image.FromFile(TransFlname)
            End If

            TrsFlg = True
        Else
            PIC2.Image?.Dispose()
            PIC2.Image = Nothing
            TrsFlg = False
        End If

    End Sub
    Private Sub OPB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPB1.CheckedChanged

        ' Only updates the flag; CmdUpd_Click sets it again from OPB1 before saving.
        If OPB1.Checked = True Then
            TopHyo = True
        Else
            TopHyo = False
        End If

    End Sub
End Class
