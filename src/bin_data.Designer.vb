<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bin_data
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
        Me.TxtH1 = New System.Windows.Forms.TextBox()
        Me.TxtH2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtS0 = New System.Windows.Forms.TextBox()
        Me.TxtS1 = New System.Windows.Forms.TextBox()
        Me.TxtS2 = New System.Windows.Forms.TextBox()
        Me.TxtS3 = New System.Windows.Forms.TextBox()
        Me.TxtS4 = New System.Windows.Forms.TextBox()
        Me.TxtS5 = New System.Windows.Forms.TextBox()
        Me.TxtS6 = New System.Windows.Forms.TextBox()
        Me.TxtS7 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtM0 = New System.Windows.Forms.TextBox()
        Me.TxtM1 = New System.Windows.Forms.TextBox()
        Me.TxtM2 = New System.Windows.Forms.TextBox()
        Me.TxtM3 = New System.Windows.Forms.TextBox()
        Me.TxtM4 = New System.Windows.Forms.TextBox()
        Me.TxtM5 = New System.Windows.Forms.TextBox()
        Me.TxtM6 = New System.Windows.Forms.TextBox()
        Me.TxtM7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.FRM1 = New System.Windows.Forms.GroupBox()
        Me.CmdST4 = New System.Windows.Forms.Button()
        Me.CmdST3 = New System.Windows.Forms.Button()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.Pic7 = New System.Windows.Forms.PictureBox()
        Me.Pic6 = New System.Windows.Forms.PictureBox()
        Me.Pic5 = New System.Windows.Forms.PictureBox()
        Me.Pic4 = New System.Windows.Forms.PictureBox()
        Me.Pic3 = New System.Windows.Forms.PictureBox()
        Me.Pic2 = New System.Windows.Forms.PictureBox()
        Me.Pic1 = New System.Windows.Forms.PictureBox()
        Me.Pic0 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtS11 = New System.Windows.Forms.TextBox()
        Me.TxtS10 = New System.Windows.Forms.TextBox()
        Me.TxtS9 = New System.Windows.Forms.TextBox()
        Me.TxtS8 = New System.Windows.Forms.TextBox()
        Me.Pic11 = New System.Windows.Forms.PictureBox()
        Me.Pic10 = New System.Windows.Forms.PictureBox()
        Me.Pic9 = New System.Windows.Forms.PictureBox()
        Me.Pic8 = New System.Windows.Forms.PictureBox()
        Me.TxtM11 = New System.Windows.Forms.TextBox()
        Me.TxtM10 = New System.Windows.Forms.TextBox()
        Me.TxTM9 = New System.Windows.Forms.TextBox()
        Me.TxtM8 = New System.Windows.Forms.TextBox()
        Me.TxTG0 = New System.Windows.Forms.TextBox()
        Me.TxTG1 = New System.Windows.Forms.TextBox()
        Me.TxTG3 = New System.Windows.Forms.TextBox()
        Me.TxTG2 = New System.Windows.Forms.TextBox()
        Me.TxTG7 = New System.Windows.Forms.TextBox()
        Me.TxTG6 = New System.Windows.Forms.TextBox()
        Me.TxTG5 = New System.Windows.Forms.TextBox()
        Me.TxTG4 = New System.Windows.Forms.TextBox()
        Me.TxTG11 = New System.Windows.Forms.TextBox()
        Me.TxTG10 = New System.Windows.Forms.TextBox()
        Me.TxTG9 = New System.Windows.Forms.TextBox()
        Me.TxTG8 = New System.Windows.Forms.TextBox()
        Me.TxTJ0 = New System.Windows.Forms.TextBox()
        Me.TxTJ1 = New System.Windows.Forms.TextBox()
        Me.TxTJ2 = New System.Windows.Forms.TextBox()
        Me.TxTJ3 = New System.Windows.Forms.TextBox()
        Me.TxTJ4 = New System.Windows.Forms.TextBox()
        Me.TxTJ5 = New System.Windows.Forms.TextBox()
        Me.TxTJ6 = New System.Windows.Forms.TextBox()
        Me.TxTJ7 = New System.Windows.Forms.TextBox()
        Me.TxTJ8 = New System.Windows.Forms.TextBox()
        Me.TxTJ9 = New System.Windows.Forms.TextBox()
        Me.TxTJ10 = New System.Windows.Forms.TextBox()
        Me.TxTJ11 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.FRM1.SuspendLayout()
        CType(Me.Pic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "数値範囲"
        '
        'TxtH1
        '
        Me.TxtH1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtH1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH1.Location = New System.Drawing.Point(96, 198)
        Me.TxtH1.Name = "TxtH1"
        Me.TxtH1.Size = New System.Drawing.Size(60, 22)
        Me.TxtH1.TabIndex = 0
        Me.TxtH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtH1, "抽選(数字範囲)の下限の番号を指定します。")
        '
        'TxtH2
        '
        Me.TxtH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtH2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtH2.Location = New System.Drawing.Point(189, 198)
        Me.TxtH2.Name = "TxtH2"
        Me.TxtH2.Size = New System.Drawing.Size(60, 22)
        Me.TxtH2.TabIndex = 1
        Me.TxtH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtH2, "抽選(数字範囲)の上限の番号を指定します。")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(161, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "～"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(306, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "№1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(306, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "№2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(306, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "№3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(306, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "№4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(306, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 15)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "№5"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(306, 166)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 15)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "№6"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(306, 191)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 15)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "№7"
        '
        'TxtS0
        '
        Me.TxtS0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS0.Location = New System.Drawing.Point(351, 41)
        Me.TxtS0.Name = "TxtS0"
        Me.TxtS0.Size = New System.Drawing.Size(60, 22)
        Me.TxtS0.TabIndex = 2
        Me.TxtS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS0, "各№毎の当たり本数を設定します。")
        '
        'TxtS1
        '
        Me.TxtS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS1.Location = New System.Drawing.Point(351, 66)
        Me.TxtS1.Name = "TxtS1"
        Me.TxtS1.Size = New System.Drawing.Size(60, 22)
        Me.TxtS1.TabIndex = 3
        Me.TxtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS1, "各№毎の当たり本数を設定します。")
        '
        'TxtS2
        '
        Me.TxtS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS2.Location = New System.Drawing.Point(351, 91)
        Me.TxtS2.Name = "TxtS2"
        Me.TxtS2.Size = New System.Drawing.Size(60, 22)
        Me.TxtS2.TabIndex = 4
        Me.TxtS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS2, "各№毎の当たり本数を設定します。")
        '
        'TxtS3
        '
        Me.TxtS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS3.Location = New System.Drawing.Point(351, 116)
        Me.TxtS3.Name = "TxtS3"
        Me.TxtS3.Size = New System.Drawing.Size(60, 22)
        Me.TxtS3.TabIndex = 5
        Me.TxtS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS3, "各№毎の当たり本数を設定します。(0または空欄RETでクリア)")
        '
        'TxtS4
        '
        Me.TxtS4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS4.Location = New System.Drawing.Point(351, 141)
        Me.TxtS4.Name = "TxtS4"
        Me.TxtS4.Size = New System.Drawing.Size(60, 22)
        Me.TxtS4.TabIndex = 6
        Me.TxtS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS4, "各№毎の当たり本数を設定します。")
        '
        'TxtS5
        '
        Me.TxtS5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS5.Location = New System.Drawing.Point(351, 166)
        Me.TxtS5.Name = "TxtS5"
        Me.TxtS5.Size = New System.Drawing.Size(60, 22)
        Me.TxtS5.TabIndex = 7
        Me.TxtS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS5, "各№毎の当たり本数を設定します。")
        '
        'TxtS6
        '
        Me.TxtS6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS6.Location = New System.Drawing.Point(351, 191)
        Me.TxtS6.Name = "TxtS6"
        Me.TxtS6.Size = New System.Drawing.Size(60, 22)
        Me.TxtS6.TabIndex = 8
        Me.TxtS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS6, "各№毎の当たり本数を設定します。")
        '
        'TxtS7
        '
        Me.TxtS7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS7.Location = New System.Drawing.Point(351, 216)
        Me.TxtS7.Name = "TxtS7"
        Me.TxtS7.Size = New System.Drawing.Size(60, 22)
        Me.TxtS7.TabIndex = 9
        Me.TxtS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS7, "各№毎の当たり本数を設定します。")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(306, 216)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "№8"
        '
        'TxtM0
        '
        Me.TxtM0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM0.Location = New System.Drawing.Point(448, 41)
        Me.TxtM0.Name = "TxtM0"
        Me.TxtM0.Size = New System.Drawing.Size(100, 22)
        Me.TxtM0.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.TxtM0, "各当たり№の名称です。")
        '
        'TxtM1
        '
        Me.TxtM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM1.Location = New System.Drawing.Point(448, 66)
        Me.TxtM1.Name = "TxtM1"
        Me.TxtM1.Size = New System.Drawing.Size(100, 22)
        Me.TxtM1.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.TxtM1, "各当たり№の名称です。")
        '
        'TxtM2
        '
        Me.TxtM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM2.Location = New System.Drawing.Point(448, 91)
        Me.TxtM2.Name = "TxtM2"
        Me.TxtM2.Size = New System.Drawing.Size(100, 22)
        Me.TxtM2.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.TxtM2, "各当たり№の名称です。")
        '
        'TxtM3
        '
        Me.TxtM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM3.Location = New System.Drawing.Point(448, 116)
        Me.TxtM3.Name = "TxtM3"
        Me.TxtM3.Size = New System.Drawing.Size(100, 22)
        Me.TxtM3.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.TxtM3, "各当たり№の名称です。")
        '
        'TxtM4
        '
        Me.TxtM4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM4.Location = New System.Drawing.Point(448, 141)
        Me.TxtM4.Name = "TxtM4"
        Me.TxtM4.Size = New System.Drawing.Size(100, 22)
        Me.TxtM4.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.TxtM4, "各当たり№の名称です。")
        '
        'TxtM5
        '
        Me.TxtM5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM5.Location = New System.Drawing.Point(448, 166)
        Me.TxtM5.Name = "TxtM5"
        Me.TxtM5.Size = New System.Drawing.Size(100, 22)
        Me.TxtM5.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.TxtM5, "各当たり№の名称です。")
        '
        'TxtM6
        '
        Me.TxtM6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM6.Location = New System.Drawing.Point(448, 191)
        Me.TxtM6.Name = "TxtM6"
        Me.TxtM6.Size = New System.Drawing.Size(100, 22)
        Me.TxtM6.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.TxtM6, "各当たり№の名称です。")
        '
        'TxtM7
        '
        Me.TxtM7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM7.Location = New System.Drawing.Point(448, 216)
        Me.TxtM7.Name = "TxtM7"
        Me.TxtM7.Size = New System.Drawing.Size(100, 22)
        Me.TxtM7.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.TxtM7, "各当たり№の名称です。")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(362, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 15)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "本数"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(414, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 15)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "色"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(447, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 15)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "名称"
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(530, 370)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 40
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'LB7
        '
        Me.LB7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB7.Location = New System.Drawing.Point(13, 370)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(197, 30)
        Me.LB7.TabIndex = 41
        Me.LB7.Text = "プレイ中は、種別、範囲、本数の編集はできません！"
        '
        'FRM1
        '
        Me.FRM1.Controls.Add(Me.CmdST4)
        Me.FRM1.Controls.Add(Me.CmdST3)
        Me.FRM1.Controls.Add(Me.OP4)
        Me.FRM1.Controls.Add(Me.OP3)
        Me.FRM1.Controls.Add(Me.OP2)
        Me.FRM1.Controls.Add(Me.OP1)
        Me.FRM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FRM1.Location = New System.Drawing.Point(12, 15)
        Me.FRM1.Name = "FRM1"
        Me.FRM1.Size = New System.Drawing.Size(278, 143)
        Me.FRM1.TabIndex = 42
        Me.FRM1.TabStop = False
        Me.FRM1.Text = "ゲームの種別"
        '
        'CmdST4
        '
        Me.CmdST4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdST4.Location = New System.Drawing.Point(196, 107)
        Me.CmdST4.Name = "CmdST4"
        Me.CmdST4.Size = New System.Drawing.Size(65, 20)
        Me.CmdST4.TabIndex = 42
        Me.CmdST4.Text = "設定"
        Me.ToolTip1.SetToolTip(Me.CmdST4, "取込画像の設定をします。")
        Me.CmdST4.UseVisualStyleBackColor = True
        '
        'CmdST3
        '
        Me.CmdST3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdST3.Location = New System.Drawing.Point(196, 81)
        Me.CmdST3.Name = "CmdST3"
        Me.CmdST3.Size = New System.Drawing.Size(65, 20)
        Me.CmdST3.TabIndex = 41
        Me.CmdST3.Text = "設定"
        Me.ToolTip1.SetToolTip(Me.CmdST3, "外部データの設定をします。")
        Me.CmdST3.UseVisualStyleBackColor = True
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Location = New System.Drawing.Point(19, 105)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(148, 19)
        Me.OP4.TabIndex = 3
        Me.OP4.TabStop = True
        Me.OP4.Text = "抽選-取込画像 (C)"
        Me.ToolTip1.SetToolTip(Me.OP4, "抽選(取込画像)を選択します。")
        Me.OP4.UseVisualStyleBackColor = True
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Location = New System.Drawing.Point(19, 80)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(152, 19)
        Me.OP3.TabIndex = 2
        Me.OP3.TabStop = True
        Me.OP3.Text = "抽選-外部データ (B)"
        Me.ToolTip1.SetToolTip(Me.OP3, "抽選(外部データ)を選択します。")
        Me.OP3.UseVisualStyleBackColor = True
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Location = New System.Drawing.Point(19, 55)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(147, 19)
        Me.OP2.TabIndex = 1
        Me.OP2.TabStop = True
        Me.OP2.Text = "抽選-数字範囲 (A)"
        Me.ToolTip1.SetToolTip(Me.OP2, "抽選(数字範囲)を選択します。")
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Location = New System.Drawing.Point(19, 29)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(59, 19)
        Me.OP1.TabIndex = 0
        Me.OP1.TabStop = True
        Me.OP1.Text = "ビンゴ"
        Me.ToolTip1.SetToolTip(Me.OP1, "ビンゴゲームを選択します。")
        Me.OP1.UseVisualStyleBackColor = True
        '
        'Pic7
        '
        Me.Pic7.Location = New System.Drawing.Point(417, 216)
        Me.Pic7.Name = "Pic7"
        Me.Pic7.Size = New System.Drawing.Size(25, 19)
        Me.Pic7.TabIndex = 28
        Me.Pic7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic7, "当たりの表示時の色分けです。")
        '
        'Pic6
        '
        Me.Pic6.Location = New System.Drawing.Point(417, 191)
        Me.Pic6.Name = "Pic6"
        Me.Pic6.Size = New System.Drawing.Size(25, 19)
        Me.Pic6.TabIndex = 27
        Me.Pic6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic6, "当たりの表示時の色分けです。")
        '
        'Pic5
        '
        Me.Pic5.Location = New System.Drawing.Point(417, 166)
        Me.Pic5.Name = "Pic5"
        Me.Pic5.Size = New System.Drawing.Size(25, 19)
        Me.Pic5.TabIndex = 26
        Me.Pic5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic5, "当たりの表示時の色分けです。")
        '
        'Pic4
        '
        Me.Pic4.Location = New System.Drawing.Point(417, 141)
        Me.Pic4.Name = "Pic4"
        Me.Pic4.Size = New System.Drawing.Size(25, 19)
        Me.Pic4.TabIndex = 25
        Me.Pic4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic4, "当たりの表示時の色分けです。")
        '
        'Pic3
        '
        Me.Pic3.Location = New System.Drawing.Point(417, 116)
        Me.Pic3.Name = "Pic3"
        Me.Pic3.Size = New System.Drawing.Size(25, 19)
        Me.Pic3.TabIndex = 24
        Me.Pic3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic3, "当たりの表示時の色分けです。")
        '
        'Pic2
        '
        Me.Pic2.Location = New System.Drawing.Point(417, 91)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.Size = New System.Drawing.Size(25, 19)
        Me.Pic2.TabIndex = 23
        Me.Pic2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic2, "当たりの表示時の色分けです。")
        '
        'Pic1
        '
        Me.Pic1.Location = New System.Drawing.Point(417, 66)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(25, 19)
        Me.Pic1.TabIndex = 22
        Me.Pic1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic1, "当たりの表示時の色分けです。")
        '
        'Pic0
        '
        Me.Pic0.Location = New System.Drawing.Point(417, 41)
        Me.Pic0.Name = "Pic0"
        Me.Pic0.Size = New System.Drawing.Size(25, 19)
        Me.Pic0.TabIndex = 21
        Me.Pic0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic0, "当たりの表示時の色分けです。")
        '
        'TxtS11
        '
        Me.TxtS11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS11.Location = New System.Drawing.Point(351, 316)
        Me.TxtS11.Name = "TxtS11"
        Me.TxtS11.Size = New System.Drawing.Size(60, 22)
        Me.TxtS11.TabIndex = 13
        Me.TxtS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS11, "各№毎の当たり本数を設定します。")
        '
        'TxtS10
        '
        Me.TxtS10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS10.Location = New System.Drawing.Point(351, 291)
        Me.TxtS10.Name = "TxtS10"
        Me.TxtS10.Size = New System.Drawing.Size(60, 22)
        Me.TxtS10.TabIndex = 12
        Me.TxtS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS10, "各№毎の当たり本数を設定します。")
        '
        'TxtS9
        '
        Me.TxtS9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS9.Location = New System.Drawing.Point(351, 266)
        Me.TxtS9.Name = "TxtS9"
        Me.TxtS9.Size = New System.Drawing.Size(60, 22)
        Me.TxtS9.TabIndex = 11
        Me.TxtS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS9, "各№毎の当たり本数を設定します。")
        '
        'TxtS8
        '
        Me.TxtS8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS8.Location = New System.Drawing.Point(351, 241)
        Me.TxtS8.Name = "TxtS8"
        Me.TxtS8.Size = New System.Drawing.Size(60, 22)
        Me.TxtS8.TabIndex = 10
        Me.TxtS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxtS8, "各№毎の当たり本数を設定します。")
        '
        'Pic11
        '
        Me.Pic11.Location = New System.Drawing.Point(417, 316)
        Me.Pic11.Name = "Pic11"
        Me.Pic11.Size = New System.Drawing.Size(25, 19)
        Me.Pic11.TabIndex = 54
        Me.Pic11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic11, "当たりの表示時の色分けです。")
        '
        'Pic10
        '
        Me.Pic10.Location = New System.Drawing.Point(417, 291)
        Me.Pic10.Name = "Pic10"
        Me.Pic10.Size = New System.Drawing.Size(25, 19)
        Me.Pic10.TabIndex = 53
        Me.Pic10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic10, "当たりの表示時の色分けです。")
        '
        'Pic9
        '
        Me.Pic9.Location = New System.Drawing.Point(417, 266)
        Me.Pic9.Name = "Pic9"
        Me.Pic9.Size = New System.Drawing.Size(25, 19)
        Me.Pic9.TabIndex = 52
        Me.Pic9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic9, "当たりの表示時の色分けです。")
        '
        'Pic8
        '
        Me.Pic8.Location = New System.Drawing.Point(417, 241)
        Me.Pic8.Name = "Pic8"
        Me.Pic8.Size = New System.Drawing.Size(25, 19)
        Me.Pic8.TabIndex = 51
        Me.Pic8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic8, "当たりの表示時の色分けです。")
        '
        'TxtM11
        '
        Me.TxtM11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM11.Location = New System.Drawing.Point(448, 316)
        Me.TxtM11.Name = "TxtM11"
        Me.TxtM11.Size = New System.Drawing.Size(100, 22)
        Me.TxtM11.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.TxtM11, "各当たり№の名称です。")
        '
        'TxtM10
        '
        Me.TxtM10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM10.Location = New System.Drawing.Point(448, 291)
        Me.TxtM10.Name = "TxtM10"
        Me.TxtM10.Size = New System.Drawing.Size(100, 22)
        Me.TxtM10.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.TxtM10, "各当たり№の名称です。")
        '
        'TxTM9
        '
        Me.TxTM9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTM9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTM9.Location = New System.Drawing.Point(448, 266)
        Me.TxTM9.Name = "TxTM9"
        Me.TxTM9.Size = New System.Drawing.Size(100, 22)
        Me.TxTM9.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.TxTM9, "各当たり№の名称です。")
        '
        'TxtM8
        '
        Me.TxtM8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM8.Location = New System.Drawing.Point(448, 241)
        Me.TxtM8.Name = "TxtM8"
        Me.TxtM8.Size = New System.Drawing.Size(100, 22)
        Me.TxtM8.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.TxtM8, "各当たり№の名称です。")
        '
        'TxTG0
        '
        Me.TxTG0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG0.Location = New System.Drawing.Point(554, 41)
        Me.TxTG0.Name = "TxTG0"
        Me.TxTG0.Size = New System.Drawing.Size(29, 22)
        Me.TxTG0.TabIndex = 56
        Me.TxTG0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG0, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG1
        '
        Me.TxTG1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG1.Location = New System.Drawing.Point(554, 66)
        Me.TxTG1.Name = "TxTG1"
        Me.TxTG1.Size = New System.Drawing.Size(29, 22)
        Me.TxTG1.TabIndex = 57
        Me.TxTG1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG1, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG3
        '
        Me.TxTG3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG3.Location = New System.Drawing.Point(554, 116)
        Me.TxTG3.Name = "TxTG3"
        Me.TxTG3.Size = New System.Drawing.Size(29, 22)
        Me.TxTG3.TabIndex = 59
        Me.TxTG3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG3, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG2
        '
        Me.TxTG2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG2.Location = New System.Drawing.Point(554, 91)
        Me.TxTG2.Name = "TxTG2"
        Me.TxTG2.Size = New System.Drawing.Size(29, 22)
        Me.TxTG2.TabIndex = 58
        Me.TxTG2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG2, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG7
        '
        Me.TxTG7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG7.Location = New System.Drawing.Point(554, 216)
        Me.TxTG7.Name = "TxTG7"
        Me.TxTG7.Size = New System.Drawing.Size(29, 22)
        Me.TxTG7.TabIndex = 63
        Me.TxTG7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG7, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG6
        '
        Me.TxTG6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG6.Location = New System.Drawing.Point(554, 191)
        Me.TxTG6.Name = "TxTG6"
        Me.TxTG6.Size = New System.Drawing.Size(29, 22)
        Me.TxTG6.TabIndex = 62
        Me.TxTG6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG6, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG5
        '
        Me.TxTG5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG5.Location = New System.Drawing.Point(554, 166)
        Me.TxTG5.Name = "TxTG5"
        Me.TxTG5.Size = New System.Drawing.Size(29, 22)
        Me.TxTG5.TabIndex = 61
        Me.TxTG5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG5, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG4
        '
        Me.TxTG4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG4.Location = New System.Drawing.Point(554, 141)
        Me.TxTG4.Name = "TxTG4"
        Me.TxTG4.Size = New System.Drawing.Size(29, 22)
        Me.TxTG4.TabIndex = 60
        Me.TxTG4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG4, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG11
        '
        Me.TxTG11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG11.Location = New System.Drawing.Point(554, 316)
        Me.TxTG11.Name = "TxTG11"
        Me.TxTG11.Size = New System.Drawing.Size(29, 22)
        Me.TxTG11.TabIndex = 67
        Me.TxTG11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG11, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG10
        '
        Me.TxTG10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG10.Location = New System.Drawing.Point(554, 291)
        Me.TxTG10.Name = "TxTG10"
        Me.TxTG10.Size = New System.Drawing.Size(29, 22)
        Me.TxTG10.TabIndex = 66
        Me.TxTG10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG10, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG9
        '
        Me.TxTG9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG9.Location = New System.Drawing.Point(554, 266)
        Me.TxTG9.Name = "TxTG9"
        Me.TxTG9.Size = New System.Drawing.Size(29, 22)
        Me.TxTG9.TabIndex = 65
        Me.TxTG9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG9, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTG8
        '
        Me.TxTG8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTG8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTG8.Location = New System.Drawing.Point(554, 241)
        Me.TxTG8.Name = "TxTG8"
        Me.TxTG8.Size = New System.Drawing.Size(29, 22)
        Me.TxTG8.TabIndex = 64
        Me.TxTG8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTG8, "抽選-数字範囲の各№毎の一括抽選数の設定(50、25、10、5、1)")
        '
        'TxTJ0
        '
        Me.TxTJ0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ0.Location = New System.Drawing.Point(589, 41)
        Me.TxTJ0.Name = "TxTJ0"
        Me.TxTJ0.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ0.TabIndex = 68
        Me.TxTJ0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ0, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ1
        '
        Me.TxTJ1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ1.Location = New System.Drawing.Point(589, 66)
        Me.TxTJ1.Name = "TxTJ1"
        Me.TxTJ1.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ1.TabIndex = 69
        Me.TxTJ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ1, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ2
        '
        Me.TxTJ2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ2.Location = New System.Drawing.Point(589, 92)
        Me.TxTJ2.Name = "TxTJ2"
        Me.TxTJ2.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ2.TabIndex = 70
        Me.TxTJ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ2, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ3
        '
        Me.TxTJ3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ3.Location = New System.Drawing.Point(589, 116)
        Me.TxTJ3.Name = "TxTJ3"
        Me.TxTJ3.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ3.TabIndex = 71
        Me.TxTJ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ3, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ4
        '
        Me.TxTJ4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ4.Location = New System.Drawing.Point(589, 141)
        Me.TxTJ4.Name = "TxTJ4"
        Me.TxTJ4.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ4.TabIndex = 72
        Me.TxTJ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ4, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ5
        '
        Me.TxTJ5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ5.Location = New System.Drawing.Point(589, 166)
        Me.TxTJ5.Name = "TxTJ5"
        Me.TxTJ5.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ5.TabIndex = 73
        Me.TxTJ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ5, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ6
        '
        Me.TxTJ6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ6.Location = New System.Drawing.Point(589, 191)
        Me.TxTJ6.Name = "TxTJ6"
        Me.TxTJ6.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ6.TabIndex = 74
        Me.TxTJ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ6, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ7
        '
        Me.TxTJ7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ7.Location = New System.Drawing.Point(589, 216)
        Me.TxTJ7.Name = "TxTJ7"
        Me.TxTJ7.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ7.TabIndex = 75
        Me.TxTJ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ7, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ8
        '
        Me.TxTJ8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ8.Location = New System.Drawing.Point(589, 241)
        Me.TxTJ8.Name = "TxTJ8"
        Me.TxTJ8.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ8.TabIndex = 76
        Me.TxTJ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ8, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ9
        '
        Me.TxTJ9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ9.Location = New System.Drawing.Point(589, 266)
        Me.TxTJ9.Name = "TxTJ9"
        Me.TxTJ9.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ9.TabIndex = 77
        Me.TxTJ9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ9, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ10
        '
        Me.TxTJ10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ10.Location = New System.Drawing.Point(589, 291)
        Me.TxTJ10.Name = "TxTJ10"
        Me.TxTJ10.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ10.TabIndex = 78
        Me.TxTJ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ10, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'TxTJ11
        '
        Me.TxTJ11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxTJ11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxTJ11.Location = New System.Drawing.Point(589, 316)
        Me.TxTJ11.Name = "TxTJ11"
        Me.TxTJ11.Size = New System.Drawing.Size(29, 22)
        Me.TxTJ11.TabIndex = 79
        Me.TxTJ11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TxTJ11, "抽選-外部データ/取込画像の各№毎の一括抽選数の設定(16、4、1)")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(307, 316)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 15)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "№12"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(307, 291)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 15)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "№11"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(307, 266)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 15)
        Me.Label16.TabIndex = 44
        Me.Label16.Text = "№10"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(307, 241)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 15)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "№9"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(544, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 15)
        Me.Label18.TabIndex = 55
        Me.Label18.Text = "画面(A/B)"
        '
        'bin_data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(631, 407)
        Me.Controls.Add(Me.TxTJ11)
        Me.Controls.Add(Me.TxTJ10)
        Me.Controls.Add(Me.TxTJ9)
        Me.Controls.Add(Me.TxTJ8)
        Me.Controls.Add(Me.TxTJ7)
        Me.Controls.Add(Me.TxTJ6)
        Me.Controls.Add(Me.TxTJ5)
        Me.Controls.Add(Me.TxTJ4)
        Me.Controls.Add(Me.TxTJ3)
        Me.Controls.Add(Me.TxTJ2)
        Me.Controls.Add(Me.TxTJ1)
        Me.Controls.Add(Me.TxTJ0)
        Me.Controls.Add(Me.TxTG11)
        Me.Controls.Add(Me.TxTG10)
        Me.Controls.Add(Me.TxTG9)
        Me.Controls.Add(Me.TxTG8)
        Me.Controls.Add(Me.TxTG7)
        Me.Controls.Add(Me.TxTG6)
        Me.Controls.Add(Me.TxTG5)
        Me.Controls.Add(Me.TxTG4)
        Me.Controls.Add(Me.TxTG3)
        Me.Controls.Add(Me.TxTG2)
        Me.Controls.Add(Me.TxTG1)
        Me.Controls.Add(Me.TxTG0)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TxtM11)
        Me.Controls.Add(Me.TxtM10)
        Me.Controls.Add(Me.TxTM9)
        Me.Controls.Add(Me.TxtM8)
        Me.Controls.Add(Me.Pic11)
        Me.Controls.Add(Me.Pic10)
        Me.Controls.Add(Me.Pic9)
        Me.Controls.Add(Me.Pic8)
        Me.Controls.Add(Me.TxtS11)
        Me.Controls.Add(Me.TxtS10)
        Me.Controls.Add(Me.TxtS9)
        Me.Controls.Add(Me.TxtS8)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.FRM1)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtM7)
        Me.Controls.Add(Me.TxtM6)
        Me.Controls.Add(Me.TxtM5)
        Me.Controls.Add(Me.TxtM4)
        Me.Controls.Add(Me.TxtM3)
        Me.Controls.Add(Me.TxtM2)
        Me.Controls.Add(Me.TxtM1)
        Me.Controls.Add(Me.TxtM0)
        Me.Controls.Add(Me.Pic7)
        Me.Controls.Add(Me.Pic6)
        Me.Controls.Add(Me.Pic5)
        Me.Controls.Add(Me.Pic4)
        Me.Controls.Add(Me.Pic3)
        Me.Controls.Add(Me.Pic2)
        Me.Controls.Add(Me.Pic1)
        Me.Controls.Add(Me.Pic0)
        Me.Controls.Add(Me.TxtS7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtS6)
        Me.Controls.Add(Me.TxtS5)
        Me.Controls.Add(Me.TxtS4)
        Me.Controls.Add(Me.TxtS3)
        Me.Controls.Add(Me.TxtS2)
        Me.Controls.Add(Me.TxtS1)
        Me.Controls.Add(Me.TxtS0)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtH2)
        Me.Controls.Add(Me.TxtH1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bin_data"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抽選設定"
        Me.FRM1.ResumeLayout(False)
        Me.FRM1.PerformLayout()
        CType(Me.Pic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents TxtH1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtH2 As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtS0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS7 As System.Windows.Forms.TextBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Pic0 As System.Windows.Forms.PictureBox
	Friend WithEvents Pic1 As System.Windows.Forms.PictureBox
	Friend WithEvents Pic2 As System.Windows.Forms.PictureBox
	Friend WithEvents Pic3 As System.Windows.Forms.PictureBox
	Friend WithEvents Pic4 As System.Windows.Forms.PictureBox
	Friend WithEvents Pic5 As System.Windows.Forms.PictureBox
	Friend WithEvents Pic6 As System.Windows.Forms.PictureBox
	Friend WithEvents Pic7 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtM0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM7 As System.Windows.Forms.TextBox
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents FRM1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents CmdST4 As System.Windows.Forms.Button
    Friend WithEvents CmdST3 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtS11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS10 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS8 As System.Windows.Forms.TextBox
    Friend WithEvents Pic11 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic10 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic9 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic8 As System.Windows.Forms.PictureBox
    Friend WithEvents TxtM11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM10 As System.Windows.Forms.TextBox
    Friend WithEvents TxTM9 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM8 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TxTG0 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG1 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG3 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG2 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG7 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG6 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG5 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG4 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG11 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG10 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG9 As System.Windows.Forms.TextBox
    Friend WithEvents TxTG8 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ0 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ1 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ2 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ3 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ4 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ5 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ6 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ7 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ8 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ9 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ10 As System.Windows.Forms.TextBox
    Friend WithEvents TxTJ11 As System.Windows.Forms.TextBox
End Class
