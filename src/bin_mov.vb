Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms

Public Class bin_mov


  Dim TestMOV As Boolean
  Dim CIK As Integer
  Dim PicBk(9) As PictureBox

  Private Sub bin_mov_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' The preview stops with the dialog; bmenu shows the default instance, which is made anew
    ' after Dispose.
    TestMOV = False
    Timer2.Enabled = False
    Timer3.Enabled = False
    Me.Dispose()
  End Sub

  Private Sub bin_mov_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '表示
    TestMOV = False
    Dim S1 As String


    DataRead()
    Dim I As Integer
    Dim J As Integer
    For I = 0 To 4
      S1 = "Picx" + CStr(I)
      Me.Controls.Item(S1).BackColor = System.Drawing.ColorTranslator.FromWin32(BKX(I))

    Next I
    For J = 0 To 4

      S1 = "Picx" + CStr(J + 5)
      Me.Controls.Item(S1).BackColor = System.Drawing.ColorTranslator.FromWin32(SCX(J))
    Next J

    ' PicBk indices 0 to 4 are background swatches (BKX) and 5 to 9 are text swatches (SCX).
    For I = 0 To 9
      S1 = "Picx" + CStr(I)
      PicBk(I) = DirectCast(Me.Controls.Item(S1), PictureBox)
    Next
    'クリックイベント関連付け
    For I = 0 To 9
      AddHandler PicBk(I).Click, AddressOf PicBk_Click
    Next I


    LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(SCX(0))
    LB1.BackColor = System.Drawing.ColorTranslator.FromWin32(BKX(0))
    ' Setting Value outside a spinner's Minimum and Maximum throws, so stored values must lie in
    ' range (5 to 99).
    '表示間隔
    NUN1.Value = (HyoInt)
    '点滅間隔
    NUN2.Value = (FrsInt)

  End Sub


  Private Sub PicBk_Click(sender As Object, e As EventArgs)
    Dim I As Integer
    Dim S1 As String
    '	Find which button was clicked
    I = CtrlArr.GetIndex(sender, PicBk)

    S1 = "Picx" + CStr(I)

    ' Only the swatch changes here; BKX and SCX take its colour on 登録.
    With ColorDialog1
      .AllowFullOpen = True
      .Color = Me.Controls.Item(S1).BackColor
      If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        Me.Controls.Item(S1).BackColor = .Color
      End If
    End With
  End Sub

  Private Sub CmdTst_Click(sender As Object, e As EventArgs) Handles CmdTst.Click
    'テスト

    ' Spinner values are hundredths of a second, and times 10 gives milliseconds, as main1 sets
    ' its timers from HyoInt and FrsInt.
    Timer2.Interval = NUN1.Value * 10
    Timer3.Interval = NUN2.Value * 10
    If TestMOV Then
      TestMOV = False
      CmdTst.Text = "テスト(&T)"
      Timer2.Enabled = False
      Timer3.Enabled = False

    Else
      TestMOV = True
      CmdTst.Text = "STOP(&T)"
      Timer2.Enabled = True
      Timer3.Enabled = True
    End If

  End Sub

  Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
    'DataSet
    On Error GoTo ERR_Ren
    Dim A As Short
    Dim I As Integer
    A = CShort(MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認"))
    If A <> MsgBoxResult.Yes Then
      Exit Sub
    End If
    '表示間隔
    HyoInt = Convert.ToInt16(NUN1.Value)
    '点滅間隔
    FrsInt = Convert.ToInt16(NUN2.Value)

    '背景色・文字色
    For I = 0 To 4
      BKX(I) = System.Drawing.ColorTranslator.ToOle(Me.Controls.Item("Picx" + CStr(I)).BackColor)
      SCX(I) = System.Drawing.ColorTranslator.ToOle(Me.Controls.Item("Picx" + CStr(I + 5)).BackColor)
    Next I

    DataSet()
    'ひょう示
    A = CShort(MsgBox("登録しました！", MsgBoxStyle.Information, "動作設定"))
    '終わります。
    Me.Close()
    Exit Sub
ERR_Ren:
    A = CShort(MsgBox("登録時エラー！ " + vbCrLf + Err.Description, MsgBoxStyle.Exclamation, "動作設定"))
  End Sub

  ''' <summary>
  ''' Each tick shows a new random number from 1 to 75, at the roll interval of the bingo screen.
  ''' </summary>
  Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
    '表示間隔


    Randomize()
    Dim r As Integer
    Do
      r = Int((75 * Rnd()) + 1)
      ' Draws again until the number differs from the one shown; the starting "77" is outside 1
      ' to 75, so the first draw always passes.
      If r <> LB1.Text Then
        Exit Do
      End If
      Application.DoEvents()
    Loop
    LB1.Text = r

  End Sub

  Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
    '点滅間隔

    ' As on the bingo screen, there is no flash while 背景点滅 is off in 環境.
    If FrsUse = False Then Exit Sub
    ' Cycles CIK through 0 to 4 over the five colour pairs shown in the swatches.
    If CIK < 4 Then
      CIK = CIK + 1
    Else
      CIK = 0
    End If
    LB1.ForeColor = Me.Controls.Item("Picx" + CStr(CIK + 5)).BackColor
    LB1.BackColor = Me.Controls.Item("Picx" + CStr(CIK)).BackColor


  End Sub

  ''' <summary>
  ''' Puts KanKyouInit's motion values into the controls; the globals change only on 登録.
  ''' </summary>
  Private Sub CmdUsl_Click(sender As Object, e As EventArgs) Handles CmdUsl.Click
    '初期値
    NUN1.Value = 15
    NUN2.Value = 20
    '背景...
    Picx0.BackColor = System.Drawing.ColorTranslator.FromWin32(3997957)
    Picx1.BackColor = System.Drawing.ColorTranslator.FromWin32(5374215)
    Picx2.BackColor = System.Drawing.ColorTranslator.FromWin32(7012618)
    Picx3.BackColor = System.Drawing.ColorTranslator.FromWin32(5636359)
    Picx4.BackColor = System.Drawing.ColorTranslator.FromWin32(3997957)
    '文字...
    Picx5.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
    Picx6.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
    Picx7.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
    Picx8.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
    Picx9.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)

  End Sub
End Class
