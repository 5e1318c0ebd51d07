<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bbb_exmov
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
    Me.Label15 = New System.Windows.Forms.Label()
    Me.NUN2 = New System.Windows.Forms.NumericUpDown()
    Me.NUN1 = New System.Windows.Forms.NumericUpDown()
    Me.CmdTst = New System.Windows.Forms.Button()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Picx0 = New System.Windows.Forms.PictureBox()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.Picx5 = New System.Windows.Forms.PictureBox()
    Me.Picx4 = New System.Windows.Forms.PictureBox()
    Me.Picx3 = New System.Windows.Forms.PictureBox()
    Me.Picx2 = New System.Windows.Forms.PictureBox()
    Me.Picx1 = New System.Windows.Forms.PictureBox()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.NUN5 = New System.Windows.Forms.NumericUpDown()
    Me.NUN4 = New System.Windows.Forms.NumericUpDown()
    Me.NUN3 = New System.Windows.Forms.NumericUpDown()
    Me.CmdTst2 = New System.Windows.Forms.Button()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.PIcx11 = New System.Windows.Forms.PictureBox()
    Me.Picx10 = New System.Windows.Forms.PictureBox()
    Me.Picx9 = New System.Windows.Forms.PictureBox()
    Me.Picx8 = New System.Windows.Forms.PictureBox()
    Me.Picx7 = New System.Windows.Forms.PictureBox()
    Me.Picx6 = New System.Windows.Forms.PictureBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.NUN7 = New System.Windows.Forms.NumericUpDown()
    Me.NUN6 = New System.Windows.Forms.NumericUpDown()
    Me.CmdTst3 = New System.Windows.Forms.Button()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.CmdUsl = New System.Windows.Forms.Button()
    Me.CmdUpd = New System.Windows.Forms.Button()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
    Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
    Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
    Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
    Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
    Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
    Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
    CType(Me.NUN2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx0, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUN5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUN4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUN3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PIcx11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Picx6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUN7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUN6, System.ComponentModel.ISupportInitialize).BeginInit()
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
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label15.Location = New System.Drawing.Point(204, 53)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(25, 12)
    Me.Label15.TabIndex = 27
    Me.Label15.Text = "(秒)"
    '
    'NUN2
    '
    Me.NUN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN2.Location = New System.Drawing.Point(158, 82)
    Me.NUN2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me.NUN2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NUN2.Name = "NUN2"
    Me.NUN2.Size = New System.Drawing.Size(40, 22)
    Me.NUN2.TabIndex = 1
    Me.NUN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN2.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'NUN1
    '
    Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN1.Location = New System.Drawing.Point(158, 48)
    Me.NUN1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
    Me.NUN1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NUN1.Name = "NUN1"
    Me.NUN1.Size = New System.Drawing.Size(40, 22)
    Me.NUN1.TabIndex = 0
    Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'CmdTst
    '
    Me.CmdTst.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdTst.Location = New System.Drawing.Point(141, 132)
    Me.CmdTst.Name = "CmdTst"
    Me.CmdTst.Size = New System.Drawing.Size(88, 25)
    Me.CmdTst.TabIndex = 2
    Me.CmdTst.Text = "テスト(&T)"
    Me.ToolTip1.SetToolTip(Me.CmdTst, "設定をテストします。")
    Me.CmdTst.UseVisualStyleBackColor = True
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label3.Location = New System.Drawing.Point(26, 108)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(119, 12)
    Me.Label3.TabIndex = 2
    Me.Label3.Text = "(×1/100秒ずつを加算)"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label2.Location = New System.Drawing.Point(28, 82)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(67, 15)
    Me.Label2.TabIndex = 1
    Me.Label2.Text = "加算時間"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label1.Location = New System.Drawing.Point(28, 50)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(67, 15)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "動作時間"
    '
    'Picx0
    '
    Me.Picx0.BackColor = System.Drawing.Color.Black
    Me.Picx0.Location = New System.Drawing.Point(362, 217)
    Me.Picx0.Name = "Picx0"
    Me.Picx0.Size = New System.Drawing.Size(32, 27)
    Me.Picx0.TabIndex = 34
    Me.Picx0.TabStop = False
    '
    'Label18
    '
    Me.Label18.AutoSize = True
    Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label18.Location = New System.Drawing.Point(204, 288)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(55, 12)
    Me.Label18.TabIndex = 38
    Me.Label18.Text = "(1/100秒)"
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label16.Location = New System.Drawing.Point(204, 220)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(25, 12)
    Me.Label16.TabIndex = 37
    Me.Label16.Text = "(秒)"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label13.Location = New System.Drawing.Point(204, 253)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(55, 12)
    Me.Label13.TabIndex = 36
    Me.Label13.Text = "(1/100秒)"
    '
    'Picx5
    '
    Me.Picx5.BackColor = System.Drawing.Color.Black
    Me.Picx5.Location = New System.Drawing.Point(438, 386)
    Me.Picx5.Name = "Picx5"
    Me.Picx5.Size = New System.Drawing.Size(32, 27)
    Me.Picx5.TabIndex = 35
    Me.Picx5.TabStop = False
    '
    'Picx4
    '
    Me.Picx4.BackColor = System.Drawing.Color.Black
    Me.Picx4.Location = New System.Drawing.Point(400, 386)
    Me.Picx4.Name = "Picx4"
    Me.Picx4.Size = New System.Drawing.Size(32, 27)
    Me.Picx4.TabIndex = 34
    Me.Picx4.TabStop = False
    '
    'Picx3
    '
    Me.Picx3.BackColor = System.Drawing.Color.Black
    Me.Picx3.Location = New System.Drawing.Point(362, 386)
    Me.Picx3.Name = "Picx3"
    Me.Picx3.Size = New System.Drawing.Size(32, 27)
    Me.Picx3.TabIndex = 33
    Me.Picx3.TabStop = False
    '
    'Picx2
    '
    Me.Picx2.BackColor = System.Drawing.Color.Black
    Me.Picx2.Location = New System.Drawing.Point(438, 217)
    Me.Picx2.Name = "Picx2"
    Me.Picx2.Size = New System.Drawing.Size(32, 27)
    Me.Picx2.TabIndex = 32
    Me.Picx2.TabStop = False
    '
    'Picx1
    '
    Me.Picx1.BackColor = System.Drawing.Color.Black
    Me.Picx1.Location = New System.Drawing.Point(400, 217)
    Me.Picx1.Name = "Picx1"
    Me.Picx1.Size = New System.Drawing.Size(32, 27)
    Me.Picx1.TabIndex = 31
    Me.Picx1.TabStop = False
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label10.Location = New System.Drawing.Point(280, 250)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(52, 15)
    Me.Label10.TabIndex = 29
    Me.Label10.Text = "文字色"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label9.Location = New System.Drawing.Point(280, 217)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(52, 15)
    Me.Label9.TabIndex = 28
    Me.Label9.Text = "背景色"
    '
    'NUN5
    '
    Me.NUN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN5.Location = New System.Drawing.Point(158, 283)
    Me.NUN5.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me.NUN5.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
    Me.NUN5.Name = "NUN5"
    Me.NUN5.Size = New System.Drawing.Size(40, 22)
    Me.NUN5.TabIndex = 5
    Me.NUN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN5.Value = New Decimal(New Integer() {5, 0, 0, 0})
    '
    'NUN4
    '
    Me.NUN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN4.Location = New System.Drawing.Point(158, 250)
    Me.NUN4.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me.NUN4.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
    Me.NUN4.Name = "NUN4"
    Me.NUN4.Size = New System.Drawing.Size(40, 22)
    Me.NUN4.TabIndex = 4
    Me.NUN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN4.Value = New Decimal(New Integer() {5, 0, 0, 0})
    '
    'NUN3
    '
    Me.NUN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN3.Location = New System.Drawing.Point(158, 217)
    Me.NUN3.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me.NUN3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NUN3.Name = "NUN3"
    Me.NUN3.Size = New System.Drawing.Size(40, 22)
    Me.NUN3.TabIndex = 3
    Me.NUN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN3.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'CmdTst2
    '
    Me.CmdTst2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdTst2.Location = New System.Drawing.Point(382, 297)
    Me.CmdTst2.Name = "CmdTst2"
    Me.CmdTst2.Size = New System.Drawing.Size(88, 25)
    Me.CmdTst2.TabIndex = 6
    Me.CmdTst2.Text = "テスト(&T)"
    Me.ToolTip1.SetToolTip(Me.CmdTst2, "設定をテストします。")
    Me.CmdTst2.UseVisualStyleBackColor = True
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label6.Location = New System.Drawing.Point(25, 288)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(97, 15)
    Me.Label6.TabIndex = 3
    Me.Label6.Text = "文字表示間隔"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label5.Location = New System.Drawing.Point(25, 253)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(97, 15)
    Me.Label5.TabIndex = 2
    Me.Label5.Text = "色彩表示間隔"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label4.Location = New System.Drawing.Point(25, 219)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(67, 15)
    Me.Label4.TabIndex = 1
    Me.Label4.Text = "動作時間"
    '
    'Label19
    '
    Me.Label19.AutoSize = True
    Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label19.Location = New System.Drawing.Point(200, 422)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(55, 12)
    Me.Label19.TabIndex = 41
    Me.Label19.Text = "(1/100秒)"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label17.Location = New System.Drawing.Point(200, 392)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(25, 12)
    Me.Label17.TabIndex = 40
    Me.Label17.Text = "(秒)"
    '
    'PIcx11
    '
    Me.PIcx11.BackColor = System.Drawing.Color.Black
    Me.PIcx11.Location = New System.Drawing.Point(438, 419)
    Me.PIcx11.Name = "PIcx11"
    Me.PIcx11.Size = New System.Drawing.Size(32, 27)
    Me.PIcx11.TabIndex = 38
    Me.PIcx11.TabStop = False
    '
    'Picx10
    '
    Me.Picx10.BackColor = System.Drawing.Color.Black
    Me.Picx10.Location = New System.Drawing.Point(400, 419)
    Me.Picx10.Name = "Picx10"
    Me.Picx10.Size = New System.Drawing.Size(32, 27)
    Me.Picx10.TabIndex = 37
    Me.Picx10.TabStop = False
    '
    'Picx9
    '
    Me.Picx9.BackColor = System.Drawing.Color.Black
    Me.Picx9.Location = New System.Drawing.Point(362, 419)
    Me.Picx9.Name = "Picx9"
    Me.Picx9.Size = New System.Drawing.Size(32, 27)
    Me.Picx9.TabIndex = 36
    Me.Picx9.TabStop = False
    '
    'Picx8
    '
    Me.Picx8.BackColor = System.Drawing.Color.Black
    Me.Picx8.Location = New System.Drawing.Point(438, 250)
    Me.Picx8.Name = "Picx8"
    Me.Picx8.Size = New System.Drawing.Size(32, 27)
    Me.Picx8.TabIndex = 35
    Me.Picx8.TabStop = False
    '
    'Picx7
    '
    Me.Picx7.BackColor = System.Drawing.Color.Black
    Me.Picx7.Location = New System.Drawing.Point(400, 250)
    Me.Picx7.Name = "Picx7"
    Me.Picx7.Size = New System.Drawing.Size(32, 27)
    Me.Picx7.TabIndex = 34
    Me.Picx7.TabStop = False
    '
    'Picx6
    '
    Me.Picx6.BackColor = System.Drawing.Color.Black
    Me.Picx6.Location = New System.Drawing.Point(362, 250)
    Me.Picx6.Name = "Picx6"
    Me.Picx6.Size = New System.Drawing.Size(32, 27)
    Me.Picx6.TabIndex = 33
    Me.Picx6.TabStop = False
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label11.Location = New System.Drawing.Point(290, 422)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(52, 15)
    Me.Label11.TabIndex = 31
    Me.Label11.Text = "文字色"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label12.Location = New System.Drawing.Point(290, 392)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(52, 15)
    Me.Label12.TabIndex = 30
    Me.Label12.Text = "背景色"
    '
    'NUN7
    '
    Me.NUN7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN7.Location = New System.Drawing.Point(154, 417)
    Me.NUN7.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me.NUN7.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
    Me.NUN7.Name = "NUN7"
    Me.NUN7.Size = New System.Drawing.Size(40, 22)
    Me.NUN7.TabIndex = 8
    Me.NUN7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN7.Value = New Decimal(New Integer() {5, 0, 0, 0})
    '
    'NUN6
    '
    Me.NUN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.NUN6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.NUN6.Location = New System.Drawing.Point(154, 387)
    Me.NUN6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me.NUN6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.NUN6.Name = "NUN6"
    Me.NUN6.Size = New System.Drawing.Size(40, 22)
    Me.NUN6.TabIndex = 7
    Me.NUN6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.NUN6.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'CmdTst3
    '
    Me.CmdTst3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdTst3.Location = New System.Drawing.Point(382, 461)
    Me.CmdTst3.Name = "CmdTst3"
    Me.CmdTst3.Size = New System.Drawing.Size(88, 25)
    Me.CmdTst3.TabIndex = 9
    Me.CmdTst3.Text = "テスト(&T)"
    Me.ToolTip1.SetToolTip(Me.CmdTst3, "設定をテストします。")
    Me.CmdTst3.UseVisualStyleBackColor = True
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label8.Location = New System.Drawing.Point(32, 419)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(67, 15)
    Me.Label8.TabIndex = 4
    Me.Label8.Text = "表示間隔"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label7.Location = New System.Drawing.Point(32, 389)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(67, 15)
    Me.Label7.TabIndex = 2
    Me.Label7.Text = "動作時間"
    '
    'CmdUsl
    '
    Me.CmdUsl.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdUsl.Location = New System.Drawing.Point(28, 513)
    Me.CmdUsl.Name = "CmdUsl"
    Me.CmdUsl.Size = New System.Drawing.Size(88, 25)
    Me.CmdUsl.TabIndex = 10
    Me.CmdUsl.Text = "初期値(&K)"
    Me.ToolTip1.SetToolTip(Me.CmdUsl, "拡張停止の設定を出荷時に戻します。")
    Me.CmdUsl.UseVisualStyleBackColor = True
    '
    'CmdUpd
    '
    Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.CmdUpd.Location = New System.Drawing.Point(382, 513)
    Me.CmdUpd.Name = "CmdUpd"
    Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
    Me.CmdUpd.TabIndex = 11
    Me.CmdUpd.Text = "登録(&U)"
    Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
    Me.CmdUpd.UseVisualStyleBackColor = True
    '
    'Timer1
    '
    Me.Timer1.Interval = 1000
    '
    'Timer2
    '
    '
    'Timer3
    '
    '
    'Timer4
    '
    '
    'Timer5
    '
    '
    'Timer6
    '
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label14.Location = New System.Drawing.Point(25, 186)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(135, 15)
    Me.Label14.TabIndex = 39
    Me.Label14.Text = "3択(2択)停止の設定"
    '
    'Label20
    '
    Me.Label20.AutoSize = True
    Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label20.Location = New System.Drawing.Point(21, 358)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(109, 15)
    Me.Label20.TabIndex = 42
    Me.Label20.Text = "停止点滅の設定"
    '
    'Label21
    '
    Me.Label21.AutoSize = True
    Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label21.Location = New System.Drawing.Point(25, 22)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(113, 15)
    Me.Label21.TabIndex = 43
    Me.Label21.Text = "スロー停止の設定"
    '
    'ShapeContainer1
    '
    Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
    Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
    Me.ShapeContainer1.Name = "ShapeContainer1"
    Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
    Me.ShapeContainer1.Size = New System.Drawing.Size(504, 547)
    Me.ShapeContainer1.TabIndex = 44
    Me.ShapeContainer1.TabStop = False
    '
    'RectangleShape3
    '
    Me.RectangleShape3.Location = New System.Drawing.Point(14, 345)
    Me.RectangleShape3.Name = "RectangleShape3"
    Me.RectangleShape3.Size = New System.Drawing.Size(477, 152)
    '
    'RectangleShape2
    '
    Me.RectangleShape2.Location = New System.Drawing.Point(14, 174)
    Me.RectangleShape2.Name = "RectangleShape2"
    Me.RectangleShape2.Size = New System.Drawing.Size(475, 158)
    '
    'RectangleShape1
    '
    Me.RectangleShape1.Location = New System.Drawing.Point(14, 9)
    Me.RectangleShape1.Name = "RectangleShape1"
    Me.RectangleShape1.Size = New System.Drawing.Size(232, 154)
    '
    'bbb_exmov
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(504, 547)
    Me.Controls.Add(Me.Picx8)
    Me.Controls.Add(Me.Picx6)
    Me.Controls.Add(Me.Picx2)
    Me.Controls.Add(Me.Picx7)
    Me.Controls.Add(Me.Picx1)
    Me.Controls.Add(Me.Picx9)
    Me.Controls.Add(Me.Picx10)
    Me.Controls.Add(Me.Picx3)
    Me.Controls.Add(Me.PIcx11)
    Me.Controls.Add(Me.Picx4)
    Me.Controls.Add(Me.Picx5)
    Me.Controls.Add(Me.Label15)
    Me.Controls.Add(Me.Picx0)
    Me.Controls.Add(Me.Label21)
    Me.Controls.Add(Me.NUN2)
    Me.Controls.Add(Me.Label20)
    Me.Controls.Add(Me.NUN1)
    Me.Controls.Add(Me.CmdTst)
    Me.Controls.Add(Me.Label19)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label17)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Label18)
    Me.Controls.Add(Me.Label11)
    Me.Controls.Add(Me.Label12)
    Me.Controls.Add(Me.Label16)
    Me.Controls.Add(Me.NUN7)
    Me.Controls.Add(Me.CmdUsl)
    Me.Controls.Add(Me.NUN6)
    Me.Controls.Add(Me.Label13)
    Me.Controls.Add(Me.CmdTst3)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.CmdUpd)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.NUN5)
    Me.Controls.Add(Me.NUN4)
    Me.Controls.Add(Me.NUN3)
    Me.Controls.Add(Me.CmdTst2)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.LB1)
    Me.Controls.Add(Me.ShapeContainer1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "bbb_exmov"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "拡張停止設定"
    CType(Me.NUN2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx0, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUN5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUN4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUN3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PIcx11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Picx6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUN7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUN6, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents LB1 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents CmdTst As System.Windows.Forms.Button
  Friend WithEvents CmdTst2 As System.Windows.Forms.Button
  Friend WithEvents CmdTst3 As System.Windows.Forms.Button
  Friend WithEvents NUN2 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents NUN5 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUN4 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUN3 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents NUN7 As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUN6 As System.Windows.Forms.NumericUpDown
  Friend WithEvents Picx5 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx4 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx3 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx2 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx1 As System.Windows.Forms.PictureBox
  Friend WithEvents PIcx11 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx10 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx9 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx8 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx7 As System.Windows.Forms.PictureBox
  Friend WithEvents Picx6 As System.Windows.Forms.PictureBox
  Friend WithEvents CmdUsl As System.Windows.Forms.Button
  Friend WithEvents CmdUpd As System.Windows.Forms.Button
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Timer2 As System.Windows.Forms.Timer
  Friend WithEvents Timer3 As System.Windows.Forms.Timer
  Friend WithEvents Timer4 As System.Windows.Forms.Timer
  Friend WithEvents Timer5 As System.Windows.Forms.Timer
  Friend WithEvents Timer6 As System.Windows.Forms.Timer
  Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
  Friend WithEvents Picx0 As System.Windows.Forms.PictureBox
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
  Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
  Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
  Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
