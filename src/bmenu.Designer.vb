<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bmenu
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bmenu))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MB00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSLINE11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSLINE12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSLINE13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN101 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN102 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN201 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN202 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN203 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN214 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN204 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN205 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN301 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN302 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN303 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSLINE41 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN304 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN401 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN402 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSLINE51 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN403 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN501 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN502 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN503 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.LBX = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LB9 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MB00, Me.MB01, Me.MB02, Me.MB03, Me.MB04, Me.MB05})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(481, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MB00
        '
        Me.MB00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN001, Me.TSLINE11, Me.MN002, Me.TSLINE12, Me.MN003, Me.TSLINE13, Me.MN004})
        Me.MB00.Name = "MB00"
        Me.MB00.Size = New System.Drawing.Size(62, 20)
        Me.MB00.Text = "ゲーム(&A)"
        '
        'MN001
        '
        Me.MN001.Image = My.Resources.Resources.FormRunHS
        Me.MN001.Name = "MN001"
        Me.MN001.Size = New System.Drawing.Size(140, 22)
        Me.MN001.Text = "プレイ(&A)"
        '
        'TSLINE11
        '
        Me.TSLINE11.Name = "TSLINE11"
        Me.TSLINE11.Size = New System.Drawing.Size(137, 6)
        '
        'MN002
        '
        Me.MN002.Name = "MN002"
        Me.MN002.Size = New System.Drawing.Size(140, 22)
        Me.MN002.Text = "当り表示(&B)"
        '
        'TSLINE12
        '
        Me.TSLINE12.Name = "TSLINE12"
        Me.TSLINE12.Size = New System.Drawing.Size(137, 6)
        '
        'MN003
        '
        Me.MN003.Image = My.Resources.Resources.Annotation_New
        Me.MN003.Name = "MN003"
        Me.MN003.Size = New System.Drawing.Size(140, 22)
        Me.MN003.Text = "新規ゲーム(&C)"
        '
        'TSLINE13
        '
        Me.TSLINE13.Name = "TSLINE13"
        Me.TSLINE13.Size = New System.Drawing.Size(137, 6)
        '
        'MN004
        '
        Me.MN004.Image = My.Resources.Resources.終了
        Me.MN004.Name = "MN004"
        Me.MN004.Size = New System.Drawing.Size(140, 22)
        Me.MN004.Text = "終了(&X)"
        '
        'MB01
        '
        Me.MB01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN101, Me.MN102})
        Me.MB01.Name = "MB01"
        Me.MB01.Size = New System.Drawing.Size(64, 20)
        Me.MB01.Text = "設定1(&B)"
        '
        'MN101
        '
        Me.MN101.Name = "MN101"
        Me.MN101.Size = New System.Drawing.Size(125, 22)
        Me.MN101.Text = "抽選(&A)"
        '
        'MN102
        '
        Me.MN102.Name = "MN102"
        Me.MN102.Size = New System.Drawing.Size(125, 22)
        Me.MN102.Text = "除外数(&B)"
        '
        'MB02
        '
        Me.MB02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN201, Me.MN202, Me.MN203, Me.MN214, Me.MN204, Me.MN205})
        Me.MB02.Name = "MB02"
        Me.MB02.Size = New System.Drawing.Size(64, 20)
        Me.MB02.Text = "設定2(&C)"
        '
        'MN201
        '
        Me.MN201.Name = "MN201"
        Me.MN201.Size = New System.Drawing.Size(151, 22)
        Me.MN201.Text = "環境(&A)"
        '
        'MN202
        '
        Me.MN202.Image = My.Resources.Resources.Music_Note_Single_16
        Me.MN202.Name = "MN202"
        Me.MN202.Size = New System.Drawing.Size(151, 22)
        Me.MN202.Text = "サウンド(&B)"
        '
        'MN203
        '
        Me.MN203.Image = My.Resources.Resources.画面
        Me.MN203.Name = "MN203"
        Me.MN203.Size = New System.Drawing.Size(151, 22)
        Me.MN203.Text = "画面(&C)"
        '
        'MN214
        '
        Me.MN214.Name = "MN214"
        Me.MN214.Size = New System.Drawing.Size(151, 22)
        Me.MN214.Text = "位置とサイズ(&D)"
        '
        'MN204
        '
        Me.MN204.Image = CType(resources.GetObject("MN204.Image"), System.Drawing.Image)
        Me.MN204.Name = "MN204"
        Me.MN204.Size = New System.Drawing.Size(151, 22)
        Me.MN204.Text = "動作(&E)"
        '
        'MN205
        '
        Me.MN205.Name = "MN205"
        Me.MN205.Size = New System.Drawing.Size(151, 22)
        Me.MN205.Text = "停止(&F)"
        '
        'MB03
        '
        Me.MB03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN301, Me.MN302, Me.MN303, Me.TSLINE41, Me.MN304})
        Me.MB03.Name = "MB03"
        Me.MB03.Size = New System.Drawing.Size(65, 20)
        Me.MB03.Text = "設定3(&D)"
        '
        'MN301
        '
        Me.MN301.Name = "MN301"
        Me.MN301.Size = New System.Drawing.Size(137, 22)
        Me.MN301.Text = "リーチ(&A)"
        '
        'MN302
        '
        Me.MN302.Image = My.Resources.Resources.画像
        Me.MN302.Name = "MN302"
        Me.MN302.Size = New System.Drawing.Size(137, 22)
        Me.MN302.Text = "背景(&B)"
        '
        'MN303
        '
        Me.MN303.Image = My.Resources.Resources.画像
        Me.MN303.Name = "MN303"
        Me.MN303.Size = New System.Drawing.Size(137, 22)
        Me.MN303.Text = "起動画面(&C)"
        '
        'TSLINE41
        '
        Me.TSLINE41.Name = "TSLINE41"
        Me.TSLINE41.Size = New System.Drawing.Size(134, 6)
        '
        'MN304
        '
        Me.MN304.Name = "MN304"
        Me.MN304.Size = New System.Drawing.Size(137, 22)
        Me.MN304.Text = "モード(&D)"
        '
        'MB04
        '
        Me.MB04.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN401, Me.MN402, Me.TSLINE51, Me.MN403})
        Me.MB04.Name = "MB04"
        Me.MB04.Size = New System.Drawing.Size(60, 20)
        Me.MB04.Text = "ツール(&E)"
        '
        'MN401
        '
        Me.MN401.Image = My.Resources.Resources.ActivityReports
        Me.MN401.Name = "MN401"
        Me.MN401.Size = New System.Drawing.Size(141, 22)
        Me.MN401.Text = "ログ出力(&A)"
        '
        'MN402
        '
        Me.MN402.Name = "MN402"
        Me.MN402.Size = New System.Drawing.Size(141, 22)
        Me.MN402.Text = "ビンゴシート(&B)"
        '
        'TSLINE51
        '
        Me.TSLINE51.Name = "TSLINE51"
        Me.TSLINE51.Size = New System.Drawing.Size(138, 6)
        '
        'MN403
        '
        Me.MN403.Name = "MN403"
        Me.MN403.Size = New System.Drawing.Size(141, 22)
        Me.MN403.Text = "初期化(&C)"
        '
        'MB05
        '
        Me.MB05.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN501, Me.MN502, Me.MN503})
        Me.MB05.Name = "MB05"
        Me.MB05.Size = New System.Drawing.Size(65, 20)
        Me.MB05.Text = "ヘルプ(&H)"
        '
        'MN501
        '
        Me.MN501.Image = My.Resources.Resources.help
        Me.MN501.Name = "MN501"
        Me.MN501.Size = New System.Drawing.Size(134, 22)
        Me.MN501.Text = "ヘルプ(&H)"
        '
        'MN502
        '
        Me.MN502.Name = "MN502"
        Me.MN502.Size = New System.Drawing.Size(134, 22)
        Me.MN502.Text = "バージョン(&A)"
        '
        'MN503
        '
        Me.MN503.Name = "MN503"
        Me.MN503.Size = New System.Drawing.Size(134, 22)
        Me.MN503.Text = "ID登録(&B)"
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.BackColor = System.Drawing.Color.Transparent
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(12, 38)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(146, 16)
        Me.LB5.TabIndex = 1
        Me.LB5.Text = "ビンゴ ＆ 抽選ソフト"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.BackColor = System.Drawing.Color.Transparent
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.ForeColor = System.Drawing.Color.Green
        Me.LB3.Location = New System.Drawing.Point(158, 91)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(141, 37)
        Me.LB3.TabIndex = 3
        Me.LB3.Text = "びびんご"
        '
        'LB8
        '
        Me.LB8.AutoSize = True
        Me.LB8.BackColor = System.Drawing.Color.Transparent
        Me.LB8.Location = New System.Drawing.Point(276, 158)
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(193, 12)
        Me.LB8.TabIndex = 4
        Me.LB8.Text = "Copyright(C) Valrenex.Ltd 1997-2026"
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.BackColor = System.Drawing.Color.Transparent
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(403, 38)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(55, 15)
        Me.LB6.TabIndex = 5
        Me.LB6.Text = "試用版"
        '
        'LBX
        '
        Me.LBX.AutoSize = True
        Me.LBX.Location = New System.Drawing.Point(27, 183)
        Me.LBX.Name = "LBX"
        Me.LBX.Size = New System.Drawing.Size(0, 12)
        Me.LBX.TabIndex = 6
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.BackColor = System.Drawing.Color.Transparent
        Me.LB1.Location = New System.Drawing.Point(13, 158)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(81, 12)
        Me.LB1.TabIndex = 7
        Me.LB1.Text = "データ読込件数"
        Me.LB1.Visible = False
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.BackColor = System.Drawing.Color.Transparent
        Me.LB2.Location = New System.Drawing.Point(100, 158)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(45, 12)
        Me.LB2.TabIndex = 8
        Me.LB2.Text = "@@@@@"
        Me.LB2.Visible = False
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.BackColor = System.Drawing.Color.Transparent
        Me.LB7.Location = New System.Drawing.Point(152, 65)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(172, 12)
        Me.LB7.TabIndex = 19
        Me.LB7.Text = "BBINGO Ver7.04 Windows 11/10"
        '
        'LB9
        '
        Me.LB9.AutoSize = True
        Me.LB9.BackColor = System.Drawing.Color.Transparent
        Me.LB9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB9.ForeColor = System.Drawing.Color.Blue
        Me.LB9.Location = New System.Drawing.Point(12, 155)
        Me.LB9.Name = "LB9"
        Me.LB9.Size = New System.Drawing.Size(36, 15)
        Me.LB9.TabIndex = 20
        Me.LB9.Text = "KEY"
        '
        'bmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(481, 179)
        Me.Controls.Add(Me.LB9)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LBX)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "bmenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "びびんご"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MB00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN201 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSLINE13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN202 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN501 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN502 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN203 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN204 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN101 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSLINE11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LB8 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents LBX As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents MN401 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSLINE12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN402 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN205 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents MB03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN301 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN302 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN303 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN102 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSLINE51 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN403 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSLINE41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN304 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LB9 As System.Windows.Forms.Label
    Friend WithEvents MN503 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN214 As System.Windows.Forms.ToolStripMenuItem
End Class
