' A settings form for the extended stop display effects. It loads stored values through DataRead
' and shows them in seven numeric controls and twelve colour swatches. Each setting can be
' previewed on LB1 before DataSet stores it. Swatches Picx0 to Picx5 edit the background array
' Bck1, and Picx6 to Picx11 edit the foreground array Fck1. Three test buttons each start their
' own timers: a slowing random-number roll with colour cycling, a three-number alternation with
' blinking, and a last-number blink. Timer1 counts shared ticks and stops every preview once TmCnt
' reaches DouSaTime.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms

Public Class bbb_exmov


  ''' <summary>
  ''' Running flags for the three previews, toggled by their buttons and all cleared together by
  ''' Timer1_Tick.
  ''' </summary>
  Dim TestMOV As Boolean
  Dim TestMOV2 As Boolean
  Dim TestMOV3 As Boolean
  ''' <summary>
  ''' Number of Timer1 ticks a preview lasts; the test started last sets it, and because TmCnt is
  ''' shared, that value ends all running previews.
  ''' </summary>
  Dim DouSaTime As Integer
  Dim HyoIk As Integer
  Dim TmCnt As Integer
  ''' <summary>
  ''' Current Timer2 interval in milliseconds, growing by SlowAdd*10 each tick so the roll slows
  ''' down.
  ''' </summary>
  Dim TmSgnm As Integer
  Dim FLNAM(7) As String
  ''' <summary>
  ''' Step index shared by Timer3 (cycles 0..4) and Timer6 (cycles 0..2); from 3 or 4, Timer6 wraps
  ''' straight back to 0.
  ''' </summary>
  Dim CIK As Integer
  ''' <summary>
  ''' Blink step 0..2 shared by Timer4 and Timer5, which offset it into swatches 0..2 and 3..5
  ''' respectively.
  ''' </summary>
  Dim cnt5 As Integer

  Private Sub bbb_exmov_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Me.Dispose()
  End Sub

  Private Sub bbb_exmov_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '表示
    TestMOV = False
    TestMOV2 = False
    TestMOV3 = False
    Dim S1 As String


    ' DataRead must run first, because the swatch colours and control values below come from the
    ' globals it fills.
    DataRead()
    Dim I As Integer
    Dim J As Integer
    For I = 0 To 5
      S1 = "Picx" + CStr(I)
      Me.Controls.Item(S1).BackColor = System.Drawing.ColorTranslator.FromWin32(Bck1(I))

    Next I
    For J = 0 To 5

      S1 = "Picx" + CStr(J + 6)
      Me.Controls.Item(S1).BackColor = System.Drawing.ColorTranslator.FromWin32(Fck1(J))
    Next J

    ' PicBk keeps the swatches in index order so PicBk_Click can map a sender back to 0..11.
    For I = 0 To 11
      S1 = "Picx" + CStr(I)
      PicBk(I) = DirectCast(Me.Controls.Item(S1), PictureBox)
    Next
    'クリックイベント関連付け
    For I = 0 To 11
      AddHandler PicBk(I).Click, AddressOf PicBk_Click
    Next I


    LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(SCX(0))
    LB1.BackColor = System.Drawing.ColorTranslator.FromWin32(BKX(0))
    ' Assigning Value raises the ValueChanged handlers, which write the same values back into the
    ' globals.
    NUN1.Value = (SlowTime)
    NUN2.Value = (SlowAdd)


    '3択停止設定

    NUN3.Value = (ReachT3)
    '色彩表示間隔
    NUN4.Value = (DINT1)
    '文字表示間隔
    NUN5.Value = (TINT1)

    '最後数字停止
    NUN6.Value = (LastTime)

    NUN7.Value = (DINT2)

  End Sub


  Private Sub PicBk_Click(sender As Object, e As EventArgs)
    Dim I As Integer
    Dim S1 As String
    '	Find which button was clicked
    I = CtrlArr.GetIndex(sender, PicBk)

    S1 = "Picx" + CStr(I)

    With ColorDialog1
      .AllowFullOpen = True
      .Color = Me.Controls.Item(S1).BackColor
      ' Cancelling the dialog leaves both the swatch and the array unchanged.
      If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        Me.Controls.Item(S1).BackColor = .Color
        If I <= 5 Then
          Bck1(I) = System.Drawing.ColorTranslator.ToOle(.Color)
        Else
          Fck1(I - 6) = System.Drawing.ColorTranslator.ToOle(.Color)
        End If

      End If
    End With
  End Sub
  ''' <summary>
  ''' The three values Timer6 alternates between; index 3 is not used.
  ''' </summary>
  Dim ThreeSuu(3) As Short
  Dim PicBk(11) As PictureBox

  Private Sub CmdTst_Click(sender As Object, e As EventArgs) Handles CmdTst.Click
    'テスト

    SlowTime = Convert.ToInt16(NUN1.Value)
    SlowAdd = Convert.ToInt16(NUN2.Value)

    TmCnt = 0
    DouSaTime = SlowTime
    ' Control values are in hundredths of a second, hence the *10 to get millisecond intervals.
    Timer2.Interval = (10 * HyoInt)
    Timer3.Interval = FrsInt * 10
    If TestMOV Then
      TestMOV = False
      CmdTst.Text = "テスト(&T)"
      ' Timer1 ends every running test, so it keeps going while another one runs.
      Timer1.Enabled = TestMOV2 Or TestMOV3
      Timer2.Enabled = False
      Timer3.Enabled = False

    Else
      DouSaTime = Convert.ToInt32(NUN1.Value)
      TestMOV = True
      CmdTst.Text = "STOP(&B)"
      ' First roll interval, which Timer2_Tick lengthens on every tick. Example: HyoInt 5 and
      ' SlowAdd 10 give intervals of 50, 150, 250 ms.
      TmSgnm = (10 * HyoInt)
      Timer1.Enabled = True
      Timer2.Enabled = True
      Timer3.Enabled = True
    End If

  End Sub

  Private Sub CmdTst2_Click(sender As Object, e As EventArgs) Handles CmdTst2.Click
    'テスト2本目
    ThreeSuu(0) = 77
    ' Rnd returns values in [0,1), so ThreeSuu(1) falls in 78..97 and ThreeSuu(2) in 1..50.
    ThreeSuu(1) = CShort(Int(78 + (20 * Rnd())))
    ThreeSuu(2) = CShort(Int(50 * Rnd() + 1))
    Timer6.Interval = NUN5.Value * 10
    Timer4.Interval = NUN4.Value * 10
    ' TmCnt is reset on stop as well, so any other preview still running restarts its countdown.
    TmCnt = 0
    If TestMOV2 Then
      '	STOP
      CmdTst2.Text = "テスト(&U)"
      TestMOV2 = False
      Timer1.Enabled = TestMOV Or TestMOV3
      Timer4.Enabled = False
      Timer6.Enabled = False
    Else
      ' The three-choice stop time replaces DouSaTime for every preview that is running.
      DouSaTime = NUN3.Value
      TestMOV2 = True
      Timer1.Enabled = True
      Timer4.Enabled = True
      Timer6.Enabled = True
      CmdTst2.Text = "STOP(&U)"

    End If

  End Sub

  Private Sub CmdTst3_Click(sender As Object, e As EventArgs) Handles CmdTst3.Click
    'テスト3本目
    Timer5.Interval = NUN7.Value * 10
    TmCnt = 0
    If TestMOV3 Then
      '	STOP
      CmdTst3.Text = "テスト(&V)"
      TestMOV3 = False
      Timer1.Enabled = TestMOV Or TestMOV2
      Timer5.Enabled = False
    Else
      ' Starting this preview likewise overwrites the shared duration, here with the last-number
      ' stop time.
      DouSaTime = NUN6.Value
      TestMOV3 = True
      Timer1.Enabled = True
      Timer5.Enabled = True
      CmdTst3.Text = "STOP(&V)"

    End If

  End Sub

  Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
    'DataSet
    On Error GoTo ERR_Ren
    Dim A As Short
    ' Only a Yes answer goes on; any error from the conversions or from DataSet jumps to ERR_Ren,
    ' which reports it and keeps the form open.
    A = CShort(MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認"))
    If A <> MsgBoxResult.Yes Then
      Exit Sub
    End If
    SlowTime = Convert.ToInt16(NUN1.Value)
    SlowAdd = Convert.ToInt16(NUN2.Value)

    ReachT3 = Convert.ToInt16(NUN3.Value)

    DINT1 = Convert.ToInt16(NUN4.Value)

    TINT1 = Convert.ToInt16(NUN5.Value)

    '最後数
    LastTime = Convert.ToInt16(NUN6.Value)
    DINT2 = Convert.ToInt16(NUN7.Value)

    ' DataSet persists the globals, and the form closes only after it returns without error.
    DataSet()
    'ひょう示
    A = CShort(MsgBox("登録しました！", MsgBoxStyle.Information, "拡張停止設定"))
    '終わります。
    Me.Close()
    Exit Sub
ERR_Ren:
    A = CShort(MsgBox("登録時エラー！ " + vbCrLf + Err.Description, MsgBoxStyle.Exclamation, "拡張停止設定"))
  End Sub

  Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    'タイマー1

    TmCnt = TmCnt + 1
    ' Ends every preview at once and leaves LB1 in the GSC1/GSC2 colours, whichever test set
    ' DouSaTime.
    If TmCnt >= DouSaTime Then
      TestMOV = False
      TestMOV2 = False
      TestMOV3 = False
      CmdTst.Text = "テスト(&T)"
      CmdTst2.Text = "テスト(&U)"
      CmdTst3.Text = "テスト(&V)"
      Timer1.Enabled = False
      Timer2.Enabled = False
      Timer3.Enabled = False
      Timer4.Enabled = False
      Timer5.Enabled = False
      Timer6.Enabled = False
      LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(GSC1)
      LB1.BackColor = System.Drawing.ColorTranslator.FromWin32(GSC2)
    End If

  End Sub

  Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
    '文字表示間隔


    Randomize()
      Dim r As Integer
      ' Redraws a number in 1..75 until it differs from the one shown, so each tick visibly
      ' changes; DoEvents keeps the form responsive while it loops.
      Do
        r = Int((75 * Rnd()) + 1)
        If r <> LB1.Text Then
          Exit Do
        End If
        Application.DoEvents()
      Loop
      LB1.Text = r


    ' Each tick adds SlowAdd hundredths of a second, so the roll decelerates.
    TmSgnm = TmSgnm + (SlowAdd * 10)
    Timer2.Interval = TmSgnm

  End Sub

  Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
    '色彩表示間隔

    If FrsUse = False Then Exit Sub
    If CIK < 4 Then
      CIK = CIK + 1
    Else
      CIK = 0
    End If
    LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(SCX(CIK))
    LB1.BackColor = System.Drawing.ColorTranslator.FromWin32(BKX(CIK))


  End Sub

  Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
    '停止点滅

    If cnt5 < 2 Then
      cnt5 = cnt5 + 1
    Else
      cnt5 = 0
    End If

    ' The three-choice blink uses swatches 0..2 of each array.
    LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(Fck1(cnt5))
    LB1.BackColor = System.Drawing.ColorTranslator.FromWin32(Bck1(cnt5))


  End Sub

  Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
    '最後数字停止


    If cnt5 < 2 Then
      cnt5 = cnt5 + 1
    Else
      cnt5 = 0
    End If

    ' The last-number blink uses swatches 3..5 of each array.
    LB1.ForeColor = System.Drawing.ColorTranslator.FromWin32(Fck1(3 + cnt5))
    LB1.BackColor = System.Drawing.ColorTranslator.FromWin32(Bck1(3 + cnt5))


  End Sub

  Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
    '3択停止

    If CIK < 2 Then
      CIK = CIK + 1
    Else
      CIK = 0
    End If
    ' Shows the ThreeSuu entries in turn: 77, then the two random values.
    LB1.Text = CStr(ThreeSuu(CIK))

  End Sub

  Private Sub Picx3_Click(sender As Object, e As EventArgs) Handles Picx3.Click

  End Sub

  Private Sub Picx3_DoubleClick(sender As Object, e As EventArgs) Handles Picx3.DoubleClick

  End Sub

  Private Sub CmdUsl_Click(sender As Object, e As EventArgs) Handles CmdUsl.Click
    '初期値
    SlowTime = 5
    SlowAdd = 10
    ReachT3 = 5
    DINT1 = 10
    TINT1 = 50
    LastTime = 3
    DINT2 = 5


    NUN1.Value = (SlowTime)
    NUN2.Value = (SlowAdd)

    NUN3.Value = (ReachT3)

    NUN4.Value = (DINT1)

    NUN5.Value = (TINT1)

    NUN6.Value = (LastTime)
    NUN7.Value = (DINT2)
    '背景...
    Picx0.BackColor = System.Drawing.ColorTranslator.FromWin32(255)
    Picx1.BackColor = System.Drawing.ColorTranslator.FromWin32(8404992)
    Picx2.BackColor = System.Drawing.ColorTranslator.FromWin32(16512)
    Picx3.BackColor = System.Drawing.ColorTranslator.FromWin32(65535)
    Picx4.BackColor = System.Drawing.ColorTranslator.FromWin32(16711680)
    Picx5.BackColor = System.Drawing.ColorTranslator.FromWin32(255)
    '文字...
    Picx6.BackColor = System.Drawing.ColorTranslator.FromWin32(8454143)
    Picx7.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
    Picx8.BackColor = System.Drawing.ColorTranslator.FromWin32(16777088)
    Picx9.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
    Picx10.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
    PIcx11.BackColor = System.Drawing.ColorTranslator.FromWin32(16777215)
    ' The blink colours follow the swatches, as PicBk_Click does.
    For I As Integer = 0 To 5
      Bck1(I) = System.Drawing.ColorTranslator.ToOle(PicBk(I).BackColor)
      Fck1(I) = System.Drawing.ColorTranslator.ToOle(PicBk(I + 6).BackColor)
    Next

  End Sub

  ''' <summary>
  ''' Each NUN handler copies its control into the matching global as soon as it changes, so the
  ''' previews use unsaved edits; closing without registering leaves the globals changed but never
  ''' passed to DataSet.
  ''' </summary>
  Private Sub NUN4_ValueChanged(sender As Object, e As EventArgs) Handles NUN4.ValueChanged
    '3択停止 	色彩表示間隔

    DINT1 = Convert.ToInt16(NUN4.Value)

  End Sub

  Private Sub NUN1_ValueChanged(sender As Object, e As EventArgs) Handles NUN1.ValueChanged
    'スロー停止	停止時間


    SlowTime = Convert.ToInt16(NUN1.Value)

  End Sub

  ''' <summary>
  ''' Hundredths of a second added per roll tick; Timer2_Tick multiplies it by 10 to get
  ''' milliseconds.
  ''' </summary>
  Private Sub NUN2_ValueChanged(sender As Object, e As EventArgs) Handles NUN2.ValueChanged
    'スロー停止	1/100秒ずつ加算

    SlowAdd = Convert.ToInt16(NUN2.Value)
  End Sub

  Private Sub NUN7_ValueChanged(sender As Object, e As EventArgs) Handles NUN7.ValueChanged
    '停止点滅	表示間隔

    DINT2 = Convert.ToInt16(NUN7.Value)

  End Sub

  Private Sub NUN6_ValueChanged(sender As Object, e As EventArgs) Handles NUN6.ValueChanged
    '停止点滅	停止時間
    LastTime = Convert.ToInt16(NUN6.Value)

  End Sub

  Private Sub NUN5_ValueChanged(sender As Object, e As EventArgs) Handles NUN5.ValueChanged
    '3択停止	文字表示間隔

    TINT1 = Convert.ToInt16(NUN5.Value)

  End Sub

  Private Sub NUN3_ValueChanged(sender As Object, e As EventArgs) Handles NUN3.ValueChanged
    '3択停止	停止時間
    ReachT3 = Convert.ToInt16(NUN3.Value)

  End Sub


  Private Sub RectangleShape2_Click(sender As Object, e As EventArgs) Handles RectangleShape2.Click

  End Sub

  Private Sub RectangleShape3_Click(sender As Object, e As EventArgs) Handles RectangleShape3.Click

  End Sub
End Class
