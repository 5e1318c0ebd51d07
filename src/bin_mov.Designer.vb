<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bin_mov
  Inherits System.Windows.Forms.Form

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Windows フォーム デザイナで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
  'Windows フォーム デザイナを使用して変更できます。  
  'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.LB1 = New System.Windows.Forms.Label()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.NUN1 = New System.Windows.Forms.NumericUpDown()
    Me.NUN2 = New System.Windows.Forms.NumericUpDown()
    Me.Picx0 = New System.Windows.Forms.PictureBox()
    Me.Picx1 = New System.Windows.Forms.PictureBox()
    Me.Picx2 = New System.Windows.Forms.PictureBox()
    Me.Picx3 = New System.Windows.Forms.PictureBox()
    Me.Picx4 = New System.Windows.Forms.PictureBox()
    Me.Picx5 = New System.Windows.Forms.PictureBox()
    Me.Picx6 = New System.Windows.Forms.PictureBox()
    Me.Picx7 = New System.Windows.Forms.PictureBox()
    Me.Picx8 = New System.Windows.Forms.PictureBox()
    Me.Picx9 = New System.Windows.Forms.PictureBox()
    Me.CmdTst = New System.Windows.Forms.Button()
    Me.CmdUsl = New System.Windows.Forms.Button()
    Me.CmdUpd = New System.Windows.Forms.Button()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
    Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
    Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
    CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUN2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx0, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx9, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LB1
    '
    Me.LB1.BackColor = System.Drawing.Color.Black
    Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.LB1.ForeColor = System.Drawing.Color.White
    Me.LB1.Location = New System.Drawing.Point(280, 9)
    Me.LB1.Name = "LB1"
    Me.LB1.Size = New System.Drawing.Size(209, 135)
    Me.LB1.TabIndex = 28
    Me.LB1.Text = "77"
    Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label21.Location = New System.Drawing.Point(25, 22)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(113, 15)
    Me.Label21.TabIndex = 20
    Me.Label21.Text = "表示動作の設定"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label1.Location = New System.Drawing.Point(28, 50)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(67, 15)
    Me.Label1.TabIndex = 21
    Me.Label1.Text = "表示間隔"
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label15.Location = New System.Drawing.Point(214, 53)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(55, 12)
    Me.Label15.TabIndex = 22
    Me.Label15.Text = "(1/100秒)"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label2.Location = New System.Drawing.Point(28, 82)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(67, 15)
    Me.Label2.TabIndex = 23
    Me.Label2.Text = "点滅間隔"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label13.Location = New System.Drawing.Point(214, 87)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(55, 12)
    Me.Label13.TabIndex = 24
    Me.Label13.Text = "(1/100秒)"
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label14.Location = New System.Drawing.Point(25, 172)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(97, 15)
    Me.Label14.TabIndex = 25
    Me.Label14.Text = "点滅色の設定"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label9.Location = New System.Drawing.Point(28, 200)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(52, 15)
    Me.Label9.TabIndex = 26
    Me.Label9.Text = "背景色"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label10.Location = New System.Drawing.Point(28, 233)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(52, 15)
    Me.Label10.TabIndex = 27
    Me.Label10.Text = "文字色"
    '
    'NUN1
    '
    Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN1.Location = New System.Drawing.Point(158, 48)
    Me.NUN1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me.NUN1.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
    Me.NUN1.Name = "NUN1"
    Me.NUN1.Size = New System.Drawing.Size(50, 22)
    Me.NUN1.TabIndex = 0
    Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN1.Value = New Decimal(New Integer() {15, 0, 0, 0})
    '
    'NUN2
    '
    Me.NUN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN2.Location = New System.Drawing.Point(158, 82)
    Me.NUN2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me.NUN2.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
    Me.NUN2.Name = "NUN2"
    Me.NUN2.Size = New System.Drawing.Size(50, 22)
    Me.NUN2.TabIndex = 1
    Me.NUN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN2.Value = New Decimal(New Integer() {20, 0, 0, 0})
    '
    'Picx0
    '
    Me.Picx0.BackColor = System.Drawing.Color.Black
    Me.Picx0.Location = New System.Drawing.Point(158, 197)
    Me.Picx0.Name = "Picx0"
    Me.Picx0.Size = New System.Drawing.Size(32, 27)
    Me.Picx0.TabIndex = 30
    Me.Picx0.TabStop = False
    '
    'Picx1
    '
    Me.Picx1.BackColor = System.Drawing.Color.Black
    Me.Picx1.Location = New System.Drawing.Point(196, 197)
    Me.Picx1.Name = "Picx1"
    Me.Picx1.Size = New System.Drawing.Size(32, 27)
    Me.Picx1.TabIndex = 31
    Me.Picx1.TabStop = False
    '
    'Picx2
    '
    Me.Picx2.BackColor = System.Drawing.Color.Black
    Me.Picx2.Location = New System.Drawing.Point(234, 197)
    Me.Picx2.Name = "Picx2"
    Me.Picx2.Size = New System.Drawing.Size(32, 27)
    Me.Picx2.TabIndex = 32
    Me.Picx2.TabStop = False
    '
    'Picx3
    '
    Me.Picx3.BackColor = System.Drawing.Color.Black
    Me.Picx3.Location = New System.Drawing.Point(272, 197)
    Me.Picx3.Name = "Picx3"
    Me.Picx3.Size = New System.Drawing.Size(32, 27)
    Me.Picx3.TabIndex = 33
    Me.Picx3.TabStop = False
    '
    'Picx4
    '
    Me.Picx4.BackColor = System.Drawing.Color.Black
    Me.Picx4.Location = New System.Drawing.Point(310, 197)
    Me.Picx4.Name = "Picx4"
    Me.Picx4.Size = New System.Drawing.Size(32, 27)
    Me.Picx4.TabIndex = 34
    Me.Picx4.TabStop = False
    '
    'Picx5
    '
    Me.Picx5.BackColor = System.Drawing.Color.Black
    Me.Picx5.Location = New System.Drawing.Point(158, 230)
    Me.Picx5.Name = "Picx5"
    Me.Picx5.Size = New System.Drawing.Size(32, 27)
    Me.Picx5.TabIndex = 35
    Me.Picx5.TabStop = False
    '
    'Picx6
    '
    Me.Picx6.BackColor = System.Drawing.Color.Black
    Me.Picx6.Location = New System.Drawing.Point(196, 230)
    Me.Picx6.Name = "Picx6"
    Me.Picx6.Size = New System.Drawing.Size(32, 27)
    Me.Picx6.TabIndex = 36
    Me.Picx6.TabStop = False
    '
    'Picx7
    '
    Me.Picx7.BackColor = System.Drawing.Color.Black
    Me.Picx7.Location = New System.Drawing.Point(234, 230)
    Me.Picx7.Name = "Picx7"
    Me.Picx7.Size = New System.Drawing.Size(32, 27)
    Me.Picx7.TabIndex = 37
    Me.Picx7.TabStop = False
    '
    'Picx8
    '
    Me.Picx8.BackColor = System.Drawing.Color.Black
    Me.Picx8.Location = New System.Drawing.Point(272, 230)
    Me.Picx8.Name = "Picx8"
    Me.Picx8.Size = New System.Drawing.Size(32, 27)
    Me.Picx8.TabIndex = 38
    Me.Picx8.TabStop = False
    '
    'Picx9
    '
    Me.Picx9.BackColor = System.Drawing.Color.Black
    Me.Picx9.Location = New System.Drawing.Point(310, 230)
    Me.Picx9.Name = "Picx9"
    Me.Picx9.Size = New System.Drawing.Size(32, 27)
    Me.Picx9.TabIndex = 39
    Me.Picx9.TabStop = False
    '
    'CmdTst
    '
    Me.CmdTst.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdTst.Location = New System.Drawing.Point(141, 132)
    Me.CmdTst.Name = "CmdTst"
    Me.CmdTst.Size = New System.Drawing.Size(88, 25)
    Me.CmdTst.TabIndex = 2
    Me.CmdTst.Text = "テスト(&T)"
    Me.ToolTip1.SetToolTip(Me.CmdTst, "表示動作をテストします。")
    Me.CmdTst.UseVisualStyleBackColor = True
    '
    'CmdUsl
    '
    Me.CmdUsl.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdUsl.Location = New System.Drawing.Point(28, 265)
    Me.CmdUsl.Name = "CmdUsl"
    Me.CmdUsl.Size = New System.Drawing.Size(88, 25)
    Me.CmdUsl.TabIndex = 3
    Me.CmdUsl.Text = "初期値(&K)"
    Me.ToolTip1.SetToolTip(Me.CmdUsl, "動作の設定を出荷時に戻します。")
    Me.CmdUsl.UseVisualStyleBackColor = True
    '
    'CmdUpd
    '
    Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdUpd.Location = New System.Drawing.Point(382, 265)
    Me.CmdUpd.Name = "CmdUpd"
    Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
    Me.CmdUpd.TabIndex = 4
    Me.CmdUpd.Text = "登録(&U)"
    Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
    Me.CmdUpd.UseVisualStyleBackColor = True
    '
    'Timer2
    '
    '
    '
    'Timer3
    '
    '
    '
    'bin_mov
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(504, 305)
    Me.Controls.Add(Me.Picx0)
    Me.Controls.Add(Me.Picx1)
    Me.Controls.Add(Me.Picx2)
    Me.Controls.Add(Me.Picx3)
    Me.Controls.Add(Me.Picx4)
    Me.Controls.Add(Me.Picx5)
    Me.Controls.Add(Me.Picx6)
    Me.Controls.Add(Me.Picx7)
    Me.Controls.Add(Me.Picx8)
    Me.Controls.Add(Me.Picx9)
    Me.Controls.Add(Me.Label21)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Label15)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label13)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.NUN1)
    Me.Controls.Add(Me.NUN2)
    Me.Controls.Add(Me.CmdTst)
    Me.Controls.Add(Me.CmdUsl)
    Me.Controls.Add(Me.CmdUpd)
    Me.Controls.Add(Me.LB1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "bin_mov"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "動作設定"
    CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUN2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx0, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx9, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents LB1 As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUN2 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Picx0 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx1 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx2 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx3 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx4 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx5 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx6 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx7 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx8 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx9 As System.Windows.Forms.PictureBox
  Friend WithEvents CmdTst As System.Windows.Forms.Button
  Friend WithEvents CmdUsl As System.Windows.Forms.Button
  Friend WithEvents CmdUpd As System.Windows.Forms.Button
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents Timer2 As System.Windows.Forms.Timer
  Friend WithEvents Timer3 As System.Windows.Forms.Timer
  Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
