''' <summary>
''' Form for editing stop-condition settings held in the shared bbinmain module. Load pulls the
''' saved values in with DataRead, and each spinner and the slider write their changes straight back
''' to the shared fields. Confirming copies every control into the fields, forces continuous stop
''' off in display mode and saves with DataSet. Closing always calls DataRead again, so any unsaved
''' changes are lost.
''' </summary>
Public Class bbb_rch
    Private Sub bin_rch_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call bbinmain.DataRead()

        NUN1.Value = bbinmain.ReachNo
        NUN2.Value = bbinmain.Stpfrs
        NUN3.Value = bbinmain.CntiTime
        HS1.Value = (bbinmain.Kakatpritu)
        ' The slider splits 100 percent between the two labels: a value of 30 shows 70% on LX1 and
        ' 30% on LX2.
        LX1.Text = 100 - bbinmain.Kakatpritu & "%"
        LX2.Text = bbinmain.Kakatpritu & "%"
        If bbinmain.CntiStp Then
            OPA1.Checked = True
        Else
            OPA2.Checked = True
        End If

    End Sub

    Private Sub CmdUpdate_Click(sender As System.Object, e As System.EventArgs) Handles CmdUpdate.Click

        'エラートラップ()
        On Error GoTo Update_err
        Dim temp As Int16
        temp = MsgBox("設定を登録しますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")

        ' A result other than Yes or No reaches neither branch and simply exits.
        If temp = vbNo Then
            '終了
            Exit Sub
        ElseIf temp = vbYes Then
            'データ設定
            bbinmain.ReachNo = NUN1.Value
            bbinmain.Stpfrs = NUN2.Value
            bbinmain.CntiTime = NUN3.Value
            bbinmain.Kakatpritu = HS1.Value
            ' The option buttons have no live handlers, so their state reaches the shared fields
            ' only here.
            If (OPA1.Checked = True) Then
                bbinmain.CntiStp = True
            Else
                bbinmain.CntiStp = False
            End If
            ' Display mode overrides the user's choice, so the saved value can differ from the
            ' checked option.
            If bbinmain.DisPlayMode And bbinmain.CntiStp = True Then
                temp = MsgBox("ディスプレイモード時は連続停止を「する」にはできません。", MsgBoxStyle.Information, "設定の制限")
                bbinmain.CntiStp = False
            End If

            '設定登録★上位モジュール
            Call bbinmain.DataSet()
            temp = MsgBox("登録しました！", MsgBoxStyle.Information, "停止条件")

            '終了
            Me.Close()


        End If
        Exit Sub
' On an error the form stays open, and the fields may hold part of the new values until close
' rereads them.
Update_err:
        Dim rc As Short
        rc = MsgBox("登録時エラー！ " & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "停止条件")

    End Sub



    ''' <summary>
    ''' The spinners write the shared settings as they change, so closing without 登録 reads the
    ''' saved ones back.
    ''' </summary>
    Private Sub bbb_rch_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call bbinmain.DataRead()
    End Sub

    Private Sub NUN1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUN1.ValueChanged
        bbinmain.ReachNo = NUN1.Value
    End Sub

    Private Sub NUN2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUN2.ValueChanged
        bbinmain.Stpfrs = NUN2.Value
    End Sub

    Private Sub NUN3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUN3.ValueChanged
        bbinmain.CntiTime = NUN3.Value
    End Sub

    ''' <summary>
    ''' Only Scroll refreshes the labels, which is why Load sets them itself.
    ''' </summary>
    Private Sub HS1_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HS1.Scroll
        bbinmain.Kakatpritu = HS1.Value

        LX1.Text = 100 - bbinmain.Kakatpritu & "%"
        LX2.Text = bbinmain.Kakatpritu & "%"

    End Sub

    Private Sub OPA1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OPA1.CheckedChanged

    End Sub

End Class
