Imports BBINGO7

''' <summary>設定3 > 起動画面 (bbb_upfrm): the image that bmenu stretches over the screen at its next Load.</summary>
Public Class BbbUpfrmTests

    <Fact>
    Public Sub ChosenImageFillsTheMenuAtItsNextLoad()
        Dim png = Path.Combine(Path.GetTempPath(), "bbb_upfrm_test.png")
        ' The 64x48 size is what the assertion on the menu's BackgroundImage checks, so it shows
        ' the menu loaded this very file.
        Using bmp As New Bitmap(64, 48)
            bmp.Save(png, Imaging.ImageFormat.Png)
        End Using
        Ui.Answering(DialogResult.Yes)
        KanKyouInit()

        Dim f As New bbb_upfrm()
        f.Show()
        Ui.Pump()
        ' The file that 参照 would put in the box.
        f.TXT1.Text = png
        ' OPA1 is the choice to use the image, and it is what makes CmdUpd check the file.
        f.OPA1.Checked = True
        f.CmdUpd.PerformClick()
        Ui.Pump()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("登録しました！"))
        Assert.True(f.IsDisposed)

        Ui.Answering()
        Dim menu As New bmenu()
        menu.Show()
        Ui.Pump()
        ' A LOAD ERR message would mean the menu's Load failed while reading the saved image.
        Assert.DoesNotContain(Ui.Messages, Function(m) m.StartsWith("LOAD ERR"))
        Assert.Equal(New Size(64, 48), menu.BackgroundImage.Size)
        ' LB3 stays hidden once the image covers the menu.
        Assert.False(menu.LB3.Visible)
        Assert.Equal(Gam_W, menu.Width)
        menu.Close()
        ' Later menus start normally again.
        KanKyouInit()
    End Sub

    <Fact>
    Public Sub YesNeedsAFileThatLoadsAsAnImage()
        Dim txt = Path.Combine(Path.GetTempPath(), "bbb_upfrm_test.txt")
        File.WriteAllText(txt, "not an image")
        Ui.Answering(DialogResult.Yes)
        KanKyouInit()

        Dim f As New bbb_upfrm()
        f.Show()
        Ui.Pump()
        f.OPA1.Checked = True
        ' TXT1 has not been filled yet, so this first click is refused for having no image chosen.
        f.CmdUpd.PerformClick()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("画像が選択されていません！"))
        f.TXT1.Text = txt
        f.CmdUpd.PerformClick()
        ' The file exists but holds text, so the image load fails and the settings are not saved.
        Assert.Contains(Ui.Messages, Function(m) m.Contains("画像ファイルが読み込めません！"))
        Assert.DoesNotContain(Ui.Messages, Function(m) m.Contains("登録しました！"))
        ' DataRead reloads the saved settings, so UpGamUse still being False shows that neither
        ' refused click saved anything.
        DataRead()
        Assert.False(UpGamUse)

        ' しない saves without an image and keeps the file name.
        f.OPA2.Checked = True
        ' With OPA2 the file is not checked, so the same text file is accepted and its name is
        ' kept in UpGamFlName.
        f.CmdUpd.PerformClick()
        Ui.Pump()
        Assert.Contains(Ui.Messages, Function(m) m.Contains("登録しました！"))
        DataRead()
        Assert.False(UpGamUse)
        Assert.Equal(txt, UpGamFlName)
    End Sub
End Class
