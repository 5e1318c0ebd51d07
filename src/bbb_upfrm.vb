Option Explicit On
Imports System
Imports System.IO

''' <summary>
''' Startup screen: an image that bmenu stretches over the whole screen at the next start, in
''' place of the title labels (UP_Gamen_Set). Saved in UpGamUse and UpGamFlName with DataSet.
''' </summary>
Public Class bbb_upfrm

    Private Sub bbb_upfrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub bbb_upfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HaikeiReadFlg = False
        Call DataRead()

        If UpGamUse = True Then
            OPA1.Checked = True
        Else
            OPA2.Checked = True
        End If

        ' A stored file that is gone or no longer an image just leaves the preview empty.
        TXT1.Text = UpGamFlName
        Call FileProHyo()

    End Sub

    ''' <summary>
    ''' Shows the preview and the details of the file in TXT1. Returns False when it does not load
    ''' as an image. The preview is a copy, so the file itself is not left locked.
    ''' </summary>
    Private Function FileProHyo() As Boolean

        On Error GoTo L0

        Dim g0 As Image

        FileProHyo = False

        PIC1.Image = Nothing
        LB11.Text = "ファイル名 :　-"
        LB12.Text = "ファイルサイズ : -"
        LB13.Text = "横 : -"
        LB14.Text = "縦 : -"

        If TXT1.Text = "" Then Exit Function
        If File.Exists(TXT1.Text) = False Then Exit Function

        g0 = Image.FromFile(TXT1.Text)
        PIC1.Image = New Bitmap(g0)
        g0.Dispose()

        LB11.Text = "ファイル名 : " & Path.GetFileName(TXT1.Text)
        LB12.Text = "ファイルサイズ : " & Format(FileLen(TXT1.Text), "#,###") & " Byte"
        LB13.Text = "横 : " & CStr(PIC1.Image.Width) & " dot"
        LB14.Text = "縦 : " & CStr(PIC1.Image.Height) & " dot"

        FileProHyo = True
        Exit Function
L0:
        FileProHyo = False
    End Function

    Private Sub CmdSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSel.Click

        Dim dlg As New OpenFileDialog()
        Dim PreFl As String
        Dim Ans As Short

        With dlg
            If TXT1.Text <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(TXT1.Text)
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            PreFl = TXT1.Text
            TXT1.Text = dlg.FileName

            ' A file that is not an image is refused and the previous choice comes back.
            If FileProHyo() = False Then
                Ans = MsgBox("画像ファイルが読み込めません！" & vbCrLf & dlg.FileName, vbExclamation, "起動画面")
                TXT1.Text = PreFl
                Call FileProHyo()
            End If

        End If

        Application.DoEvents()

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' An error in DataSet shows the message and leaves the dialog open.
        On Error GoTo L0

        Dim Ans As Short

        Ans = MsgBox("設定を登録しますか？", vbExclamation + vbYesNo, "確認")
        If Ans <> vbYes Then Exit Sub

        ' する is saved only with a file that loads as an image, since bmenu loads it at start.
        If OPA1.Checked = True Then
            If TXT1.Text = "" Then
                Ans = MsgBox("画像が選択されていません！", vbInformation, "未選択")
                Exit Sub
            End If
            If FileProHyo() = False Then
                Ans = MsgBox("画像ファイルが読み込めません！" & vbCrLf & TXT1.Text, vbExclamation, "起動画面")
                Exit Sub
            End If
            UpGamUse = True
        Else
            UpGamUse = False
        End If

        ' The file name is kept with しない too, so する can be chosen again later.
        UpGamFlName = TXT1.Text

        Call DataSet()

        Ans = MsgBox("登録しました！", vbInformation, "起動画面")
        Me.Close()
        Exit Sub
L0:
        Ans = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, vbExclamation, "起動画面")
    End Sub

End Class
