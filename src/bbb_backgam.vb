' Lets the user assign up to fourteen background images to numbered slots and pick between two
' display modes. On load, shared settings are read, the Pic0–Pic13 controls are gathered into
' PicBk, and a shared click handler is attached to each. A click selects a slot and records it in
' Gindex, which the detail, file-choice and clear routines then use. Paths go in AtaGamNm and a
' 1/0 flag per slot goes in AtaUse, and CmdUpd writes these shared values back through DataSet.
Option Explicit On
Imports System
Imports System.IO

Public Class bbb_backgam
    ''' <summary>
    ''' Holds the selected slot index, or -99 until a thumbnail has been clicked; CmdClr1 checks for
    ''' -99.
    ''' </summary>
    Private Gindex As Short 'Integer
    ''' <summary>
    ''' Holds slots 0 to 13, filled in order from the controls named Pic0 to Pic13, so a slot's
    ''' index matches the number in its control name.
    ''' </summary>
    Private PicBk(13) As PictureBox


    Private Sub bbb_backgam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim str As String
        Dim i As Short

        'EXCELデータの取込み
        HaikeiReadFlg = False
        ' DataRead has to run before the loops below, because GamSet and the option buttons read
        ' AtaGamNm, DsaGamFl and the screen size that it supplies.
        Call DataRead()


        'イベント
        i = 0
        Do
            str = "Pic" & CStr(i)
            ' If a control named PicN is missing, this gives Nothing, and the AddHandler loop
            ' would then fail.
            PicBk(i) = CType(Me.Controls(str), PictureBox)
            i = i + 1
        Loop While i <= 13

        i = 0
        Do
            AddHandler PicBk(i).MouseClick, AddressOf PicBk_MouseClick
            i = i + 1
        Loop While i <= 13

        If DsaGamFl = True Then
            OPA1.Checked = True
        Else
            OPA2.Checked = True
        End If

        GamSet()

        LB101.Text = "画面解像度 : " & UserSzXX & "×" & UserSzYY

        Gindex = -99

    End Sub

    Private Sub GamSet()

        Dim i As Short

        i = 0
        Do
            ' A path is treated as in use only if its file exists now, so stale entries are shown
            ' as empty slots.
            If File.Exists(AtaGamNm(i)) = True Then
                AtaUse(i) = 1
            Else
                AtaUse(i) = 0
            End If
            i = i + 1
        Loop While i <= 13

        i = 0
        Do
            If AtaUse(i) = 1 Then PicBk(i).Image = Image.FromFile(AtaGamNm(i))
            i = i + 1
        Loop While i <= 13

        i = 0
        Do
            ' Each thumbnail keeps the screen's aspect ratio with a longer side of 120; for
            ' example, at 1920×1080 the size is 120 wide and CInt(67.5) = 68 high.
            If UserSzXX >= UserSzYY Then
                PicBk(i).Width = 120
                PicBk(i).Height = CInt(120 * (UserSzYY / UserSzXX))
            Else
                PicBk(i).Width = CInt(120 * (UserSzXX / UserSzYY))
                PicBk(i).Height = 120
            End If
            i = i + 1
        Loop While i <= 13


        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "横 : -"
        LB14.Text = "縦 : -"

        LB15.Text = "横 : -"
        LB16.Text = "縦 : -"

    End Sub


    Private Sub PicBk_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim Index As Integer
        Dim i As Integer

        ' Finds which PicBk element raised the event, so one handler can serve all fourteen
        ' thumbnails.
        Index = bbinsys.CtrlArr.GetIndex(sender, PicBk)
        Gindex = CShort(Index)

        i = 0
        Do
            ' Every border is reset before the chosen one is set to FixedSingle, so only the
            ' current selection stands out.
            PicBk(i).BorderStyle = BorderStyle.Fixed3D 'タイプ
            i = i + 1
        Loop While i <= 13

        PicBk(Index).BorderStyle = BorderStyle.FixedSingle

        If e.Button = Windows.Forms.MouseButtons.Middle Then '中クリック
            Call FileProHyo()
            ' AtaGamFT is updated only for an occupied slot; an empty slot leaves its earlier
            ' value in place when the dialog opens.
            If AtaUse(Gindex) = 1 Then
                AtaGamFT = AtaGamNm(Gindex)
            End If
            hyo_backgam.ShowDialog()

        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then '右クリック
            Call FileProHyo()
        End If


        If e.Button = Windows.Forms.MouseButtons.Left Then '左クリック
            Call GamFileSel()
            Call FileProHyo()
        End If


    End Sub

    Private Sub FileProHyo()

        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "横 : -"
        LB14.Text = "縦 : -"

        LB15.Text = "横 : -"
        LB16.Text = "縦 : -"

        ' Shows the slot number counted from 1, so Gindex 0 appears as NO-1.
        LB10.Text = "NO-" & CStr(Gindex + 1)

        If AtaUse(Gindex) = 1 Then
            LB11.Text = "ファイル名 : " & AtaGamNm(Gindex)
            LB12.Text = "ファイルサイズ : " & Format(FileLen(AtaGamNm(Gindex)), "#,###") & " Byte"
            ' Disposes the earlier preview before loading the next one, so repeated clicks don't
            ' pile up undisposed images.
            PIC99.Image?.Dispose()
            PIC99.Image = Image.FromFile(AtaGamNm(Gindex))

            LB13.Text = "横 : " & CStr(PIC99.Width) & " dot"
            LB14.Text = "縦 : " & CStr(PIC99.Height) & " dot"

            Dim x, y As Long
            x = PIC99.Width
            y = PIC99.Height

            ' Gives the PIC99 control's size as a fraction of the screen resolution; for example,
            ' 960 over a UserSzXX of 1920 shows 0.500.
            LB15.Text = "横 : " & Format(x / UserSzXX, "0.000") & " 倍"
            LB16.Text = "縦 : " & Format(y / UserSzYY, "0.000") & " 倍"

        End If

    End Sub


    Private Sub GamFileSel()

        Dim dlg As New OpenFileDialog()

        With dlg
            ' Opens the dialog in the folder of the slot's current file; an empty slot falls back
            ' to the dialog's default.
            If AtaGamNm(Gindex) <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(AtaGamNm(Gindex))
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' A file that is not an image is refused and the slot keeps its previous choice.
            Dim img As Image
            Try
                img = Image.FromFile(dlg.FileName)
            Catch
                Dim Ans As Short = MsgBox("画像ファイルが読み込めません！" & vbCrLf & dlg.FileName, vbExclamation, "背景画像")
                Exit Sub
            End Try
            AtaGamNm(Gindex) = dlg.FileName

            AtaUse(Gindex) = 1
            PicBk(Gindex).Image?.Dispose()
            PicBk(Gindex).Image = img

        End If

        Application.DoEvents()

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any error from here on, including in DataSet, shows its message and leaves the form open
        ' without closing.
        On Error GoTo L0

        Dim Ans As Short

        Ans = MsgBox("設定を登録しますか？", vbExclamation + vbYesNo, "確認")
        If Ans <> vbYes Then Exit Sub

        If OPA1.Checked = True Then
            ' OPA1 maps to True and OPA2 to False, matching how Load sets the buttons from
            ' DsaGamFl.
            DsaGamFl = True
        Else
            DsaGamFl = False
        End If

        Call DataSet()

        Ans = MsgBox("登録しました！", vbInformation, "背景画像")
        Me.Close()
        Exit Sub
L0:
        Ans = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, vbExclamation, "背景画像")
    End Sub

    Private Sub CmdClr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr1.Click
        Dim ret As Short

        If Gindex = -99 Then
            ret = MsgBox("画像が選択されていません！", vbInformation, "未選択")
        Else

            ret = MsgBox("NO-" & Gindex + 1 & "の画像をクリアしますか？" _
                    , vbInformation + vbYesNo, "確認")
            If ret <> vbYes Then Exit Sub

            ' Blanking the path, not only the picture, means the next DataSet call stores the slot
            ' as empty.
            AtaGamNm(Gindex) = ""
            PicBk(Gindex).Image?.Dispose()
            PicBk(Gindex).Image = Nothing
            AtaUse(Gindex) = 0
        End If

    End Sub

    Private Sub CmdClr2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr2.Click
        Dim i As Short
        Dim Ans As Short
        Ans = MsgBox("すべての画像をクリアしますか？" _
            , vbInformation + vbYesNo, "確認")

        If Ans <> vbYes Then Exit Sub

        i = 0
        Do
            AtaGamNm(i) = ""
            PicBk(i).Image?.Dispose()
            PicBk(i).Image = Nothing
            AtaUse(i) = 0

            i = i + 1
        Loop While i < 14

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
