<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bin_gamf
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CmdCheck = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP5 = New System.Windows.Forms.RadioButton()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.FRM1 = New System.Windows.Forms.GroupBox()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OP8 = New System.Windows.Forms.RadioButton()
        Me.OP7 = New System.Windows.Forms.RadioButton()
        Me.OP6 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUM3 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.FRM1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "画像保存フォルダ"
        '
        'TXT1
        '
        Me.TXT1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(164, 24)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(581, 22)
        Me.TXT1.TabIndex = 1
        Me.TXT1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(764, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 25)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "参照(&S)"
        Me.ToolTip1.SetToolTip(Me.Button1, "画像の保存フォルダを指定します。")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CmdCheck
        '
        Me.CmdCheck.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdCheck.Location = New System.Drawing.Point(764, 156)
        Me.CmdCheck.Name = "CmdCheck"
        Me.CmdCheck.Size = New System.Drawing.Size(88, 25)
        Me.CmdCheck.TabIndex = 3
        Me.CmdCheck.Text = "チェック(&C)"
        Me.ToolTip1.SetToolTip(Me.CmdCheck, "チェック後、範囲が自動で入ります。")
        Me.CmdCheck.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(764, 197)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 4
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "フォルダの設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP5)
        Me.GroupBox1.Controls.Add(Me.OP4)
        Me.GroupBox1.Controls.Add(Me.OP3)
        Me.GroupBox1.Location = New System.Drawing.Point(164, 190)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 35)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "画像読込の動作モード")
        '
        'OP5
        '
        Me.OP5.AutoSize = True
        Me.OP5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP5.Location = New System.Drawing.Point(191, 10)
        Me.OP5.Name = "OP5"
        Me.OP5.Size = New System.Drawing.Size(85, 19)
        Me.OP5.TabIndex = 3
        Me.OP5.TabStop = True
        Me.OP5.Text = "連続表示"
        Me.OP5.UseVisualStyleBackColor = True
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP4.Location = New System.Drawing.Point(112, 11)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(55, 19)
        Me.OP4.TabIndex = 2
        Me.OP4.TabStop = True
        Me.OP4.Text = "表示"
        Me.OP4.UseVisualStyleBackColor = True
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(19, 11)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(70, 19)
        Me.OP3.TabIndex = 1
        Me.OP3.TabStop = True
        Me.OP3.Text = "非表示"
        Me.OP3.UseVisualStyleBackColor = True
        '
        'FRM1
        '
        Me.FRM1.Controls.Add(Me.OP2)
        Me.FRM1.Controls.Add(Me.OP1)
        Me.FRM1.Location = New System.Drawing.Point(164, 102)
        Me.FRM1.Name = "FRM1"
        Me.FRM1.Size = New System.Drawing.Size(208, 35)
        Me.FRM1.TabIndex = 10
        Me.FRM1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FRM1, "画像読込の動作モード")
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(112, 11)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(66, 19)
        Me.OP2.TabIndex = 2
        Me.OP2.TabStop = True
        Me.OP2.Text = "ディスク"
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(19, 11)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(55, 19)
        Me.OP1.TabIndex = 1
        Me.OP1.TabStop = True
        Me.OP1.Text = "メモリ"
        Me.OP1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OP8)
        Me.GroupBox2.Controls.Add(Me.OP7)
        Me.GroupBox2.Controls.Add(Me.OP6)
        Me.GroupBox2.Location = New System.Drawing.Point(164, 145)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(293, 35)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "画像読込の動作モード")
        '
        'OP8
        '
        Me.OP8.AutoSize = True
        Me.OP8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP8.Location = New System.Drawing.Point(191, 10)
        Me.OP8.Name = "OP8"
        Me.OP8.Size = New System.Drawing.Size(79, 19)
        Me.OP8.TabIndex = 3
        Me.OP8.TabStop = True
        Me.OP8.Text = "ストレッチ"
        Me.OP8.UseVisualStyleBackColor = True
        '
        'OP7
        '
        Me.OP7.AutoSize = True
        Me.OP7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP7.Location = New System.Drawing.Point(112, 11)
        Me.OP7.Name = "OP7"
        Me.OP7.Size = New System.Drawing.Size(61, 19)
        Me.OP7.TabIndex = 2
        Me.OP7.TabStop = True
        Me.OP7.Text = "ズーム"
        Me.OP7.UseVisualStyleBackColor = True
        '
        'OP6
        '
        Me.OP6.AutoSize = True
        Me.OP6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP6.Location = New System.Drawing.Point(19, 11)
        Me.OP6.Name = "OP6"
        Me.OP6.Size = New System.Drawing.Size(55, 19)
        Me.OP6.TabIndex = 1
        Me.OP6.TabStop = True
        Me.OP6.Text = "実寸"
        Me.OP6.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "表示サイズ(20-100%)"
        '
        'NUM3
        '
        Me.NUM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM3.Location = New System.Drawing.Point(164, 63)
        Me.NUM3.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUM3.Name = "NUM3"
        Me.NUM3.Size = New System.Drawing.Size(46, 22)
        Me.NUM3.TabIndex = 6
        Me.NUM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUM3.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 15)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "ファイル名"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 15)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "動作モード"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 15)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "表示モード"
        '
        'bin_gamf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 236)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FRM1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NUM3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdCheck)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bin_gamf"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "画像抽選の設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FRM1.ResumeLayout(False)
        Me.FRM1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CmdCheck As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP5 As System.Windows.Forms.RadioButton
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FRM1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OP8 As System.Windows.Forms.RadioButton
    Friend WithEvents OP7 As System.Windows.Forms.RadioButton
    Friend WithEvents OP6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
