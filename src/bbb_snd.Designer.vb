<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bbb_snd
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.BT1 = New System.Windows.Forms.Button()
        Me.BT2 = New System.Windows.Forms.Button()
        Me.TS1 = New System.Windows.Forms.Button()
        Me.TS2 = New System.Windows.Forms.Button()
        Me.CmdVol = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BT3 = New System.Windows.Forms.Button()
        Me.TS3 = New System.Windows.Forms.Button()
        Me.Bt6 = New System.Windows.Forms.Button()
        Me.BT5 = New System.Windows.Forms.Button()
        Me.BT4 = New System.Windows.Forms.Button()
        Me.TS6 = New System.Windows.Forms.Button()
        Me.TS5 = New System.Windows.Forms.Button()
        Me.TS4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.TXT6 = New System.Windows.Forms.TextBox()
        Me.TXN3 = New System.Windows.Forms.NumericUpDown()
        Me.TXN2 = New System.Windows.Forms.NumericUpDown()
        Me.TXN1 = New System.Windows.Forms.NumericUpDown()
        CType(Me.TXN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(52, 15)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "停止音"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "動作音"
        '
        'TXT1
        '
        Me.TXT1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(90, 18)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(564, 22)
        Me.TXT1.TabIndex = 0
        Me.TXT1.TabStop = False
        '
        'TXT2
        '
        Me.TXT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.Location = New System.Drawing.Point(90, 52)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(564, 22)
        Me.TXT2.TabIndex = 1
        Me.TXT2.TabStop = False
        '
        'BT1
        '
        Me.BT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT1.Location = New System.Drawing.Point(722, 15)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(88, 25)
        Me.BT1.TabIndex = 2
        Me.BT1.Text = "参照(&A)"
        Me.ToolTip1.SetToolTip(Me.BT1, "ファイルを参照します。")
        Me.BT1.UseVisualStyleBackColor = True
        '
        'BT2
        '
        Me.BT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT2.Location = New System.Drawing.Point(722, 52)
        Me.BT2.Name = "BT2"
        Me.BT2.Size = New System.Drawing.Size(88, 25)
        Me.BT2.TabIndex = 3
        Me.BT2.Text = "参照(&B)"
        Me.ToolTip1.SetToolTip(Me.BT2, "ファイルを参照します。")
        Me.BT2.UseVisualStyleBackColor = True
        '
        'TS1
        '
        Me.TS1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TS1.Location = New System.Drawing.Point(818, 15)
        Me.TS1.Name = "TS1"
        Me.TS1.Size = New System.Drawing.Size(88, 25)
        Me.TS1.TabIndex = 4
        Me.TS1.Text = "テスト(&G)"
        Me.ToolTip1.SetToolTip(Me.TS1, "動作音のテストをします。")
        Me.TS1.UseVisualStyleBackColor = True
        '
        'TS2
        '
        Me.TS2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TS2.Location = New System.Drawing.Point(818, 52)
        Me.TS2.Name = "TS2"
        Me.TS2.Size = New System.Drawing.Size(88, 25)
        Me.TS2.TabIndex = 5
        Me.TS2.Text = "テスト(&H)"
        Me.ToolTip1.SetToolTip(Me.TS2, "停止音のテストをします。")
        Me.TS2.UseVisualStyleBackColor = True
        '
        'CmdVol
        '
        Me.CmdVol.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdVol.Location = New System.Drawing.Point(15, 259)
        Me.CmdVol.Name = "CmdVol"
        Me.CmdVol.Size = New System.Drawing.Size(88, 25)
        Me.CmdVol.TabIndex = 7
        Me.CmdVol.Text = "Volume(&V)"
        Me.ToolTip1.SetToolTip(Me.CmdVol, "サウンドのボリュームを設定します。")
        Me.CmdVol.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(818, 259)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 8
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'BT3
        '
        Me.BT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT3.Location = New System.Drawing.Point(722, 91)
        Me.BT3.Name = "BT3"
        Me.BT3.Size = New System.Drawing.Size(88, 25)
        Me.BT3.TabIndex = 47
        Me.BT3.Text = "参照(&C)"
        Me.ToolTip1.SetToolTip(Me.BT3, "ファイルを参照します。")
        Me.BT3.UseVisualStyleBackColor = True
        '
        'TS3
        '
        Me.TS3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TS3.Location = New System.Drawing.Point(818, 91)
        Me.TS3.Name = "TS3"
        Me.TS3.Size = New System.Drawing.Size(88, 25)
        Me.TS3.TabIndex = 48
        Me.TS3.Text = "テスト(&I)"
        Me.ToolTip1.SetToolTip(Me.TS3, "リーチ音のテストをします。")
        Me.TS3.UseVisualStyleBackColor = True
        '
        'Bt6
        '
        Me.Bt6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt6.Location = New System.Drawing.Point(722, 208)
        Me.Bt6.Name = "Bt6"
        Me.Bt6.Size = New System.Drawing.Size(88, 25)
        Me.Bt6.TabIndex = 57
        Me.Bt6.Text = "参照(&F)"
        Me.ToolTip1.SetToolTip(Me.Bt6, "ファイルを参照します。")
        Me.Bt6.UseVisualStyleBackColor = True
        '
        'BT5
        '
        Me.BT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT5.Location = New System.Drawing.Point(722, 168)
        Me.BT5.Name = "BT5"
        Me.BT5.Size = New System.Drawing.Size(88, 25)
        Me.BT5.TabIndex = 56
        Me.BT5.Text = "参照(&E)"
        Me.ToolTip1.SetToolTip(Me.BT5, "ファイルを参照します。")
        Me.BT5.UseVisualStyleBackColor = True
        '
        'BT4
        '
        Me.BT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT4.Location = New System.Drawing.Point(722, 130)
        Me.BT4.Name = "BT4"
        Me.BT4.Size = New System.Drawing.Size(88, 25)
        Me.BT4.TabIndex = 55
        Me.BT4.Text = "参照(&D)"
        Me.ToolTip1.SetToolTip(Me.BT4, "ファイルを参照します。")
        Me.BT4.UseVisualStyleBackColor = True
        '
        'TS6
        '
        Me.TS6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TS6.Location = New System.Drawing.Point(818, 208)
        Me.TS6.Name = "TS6"
        Me.TS6.Size = New System.Drawing.Size(88, 25)
        Me.TS6.TabIndex = 60
        Me.TS6.Text = "テスト(&L)"
        Me.ToolTip1.SetToolTip(Me.TS6, "当り音3のテストをします。")
        Me.TS6.UseVisualStyleBackColor = True
        '
        'TS5
        '
        Me.TS5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TS5.Location = New System.Drawing.Point(818, 168)
        Me.TS5.Name = "TS5"
        Me.TS5.Size = New System.Drawing.Size(88, 25)
        Me.TS5.TabIndex = 59
        Me.TS5.Text = "テスト(&K)"
        Me.ToolTip1.SetToolTip(Me.TS5, "当り音2のテストをします。")
        Me.TS5.UseVisualStyleBackColor = True
        '
        'TS4
        '
        Me.TS4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TS4.Location = New System.Drawing.Point(818, 130)
        Me.TS4.Name = "TS4"
        Me.TS4.Size = New System.Drawing.Size(88, 25)
        Me.TS4.TabIndex = 58
        Me.TS4.Text = "テスト(&J)"
        Me.ToolTip1.SetToolTip(Me.TS4, "当り音1のテストをします。")
        Me.TS4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(60, 15)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "リーチ音"
        '
        'TXT3
        '
        Me.TXT3.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT3.Location = New System.Drawing.Point(90, 91)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(564, 22)
        Me.TXT3.TabIndex = 46
        Me.TXT3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "当り音1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "当り音2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(12, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(56, 15)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "当り音3"
        '
        'TXT4
        '
        Me.TXT4.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT4.Location = New System.Drawing.Point(90, 130)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(564, 22)
        Me.TXT4.TabIndex = 52
        Me.TXT4.TabStop = False
        '
        'TXT5
        '
        Me.TXT5.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT5.Location = New System.Drawing.Point(90, 170)
        Me.TXT5.Name = "TXT5"
        Me.TXT5.Size = New System.Drawing.Size(564, 22)
        Me.TXT5.TabIndex = 53
        Me.TXT5.TabStop = False
        '
        'TXT6
        '
        Me.TXT6.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT6.Location = New System.Drawing.Point(90, 208)
        Me.TXT6.Name = "TXT6"
        Me.TXT6.Size = New System.Drawing.Size(564, 22)
        Me.TXT6.TabIndex = 54
        Me.TXT6.TabStop = False
        '
        'TXN3
        '
        Me.TXN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXN3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXN3.Location = New System.Drawing.Point(663, 208)
        Me.TXN3.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TXN3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TXN3.Name = "TXN3"
        Me.TXN3.Size = New System.Drawing.Size(41, 22)
        Me.TXN3.TabIndex = 61
        Me.TXN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TXN3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TXN2
        '
        Me.TXN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXN2.Location = New System.Drawing.Point(663, 171)
        Me.TXN2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TXN2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TXN2.Name = "TXN2"
        Me.TXN2.Size = New System.Drawing.Size(41, 22)
        Me.TXN2.TabIndex = 62
        Me.TXN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TXN2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TXN1
        '
        Me.TXN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXN1.Location = New System.Drawing.Point(663, 129)
        Me.TXN1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.TXN1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TXN1.Name = "TXN1"
        Me.TXN1.Size = New System.Drawing.Size(41, 22)
        Me.TXN1.TabIndex = 63
        Me.TXN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TXN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'bbb_snd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 299)
        Me.Controls.Add(Me.TXN1)
        Me.Controls.Add(Me.TXN2)
        Me.Controls.Add(Me.TXN3)
        Me.Controls.Add(Me.TS6)
        Me.Controls.Add(Me.TS5)
        Me.Controls.Add(Me.TS4)
        Me.Controls.Add(Me.Bt6)
        Me.Controls.Add(Me.BT5)
        Me.Controls.Add(Me.BT4)
        Me.Controls.Add(Me.TXT6)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.TXT4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TS3)
        Me.Controls.Add(Me.BT3)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdVol)
        Me.Controls.Add(Me.TS2)
        Me.Controls.Add(Me.TS1)
        Me.Controls.Add(Me.BT2)
        Me.Controls.Add(Me.BT1)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bbb_snd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "サウンド設定"
        CType(Me.TXN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents BT2 As System.Windows.Forms.Button
    Friend WithEvents TS1 As System.Windows.Forms.Button
    Friend WithEvents TS2 As System.Windows.Forms.Button
    Friend WithEvents CmdVol As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents BT3 As System.Windows.Forms.Button
    Friend WithEvents TS3 As System.Windows.Forms.Button
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TXT4 As System.Windows.Forms.TextBox
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents TXT6 As System.Windows.Forms.TextBox
    Friend WithEvents Bt6 As System.Windows.Forms.Button
    Friend WithEvents BT5 As System.Windows.Forms.Button
    Friend WithEvents BT4 As System.Windows.Forms.Button
    Friend WithEvents TS6 As System.Windows.Forms.Button
    Friend WithEvents TS5 As System.Windows.Forms.Button
    Friend WithEvents TS4 As System.Windows.Forms.Button
    Friend WithEvents TXN3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TXN2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TXN1 As System.Windows.Forms.NumericUpDown
End Class
