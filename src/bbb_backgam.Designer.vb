<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bbb_backgam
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PIC0 = New System.Windows.Forms.PictureBox()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        Me.PIC4 = New System.Windows.Forms.PictureBox()
        Me.PIC5 = New System.Windows.Forms.PictureBox()
        Me.PIC6 = New System.Windows.Forms.PictureBox()
        Me.PIC7 = New System.Windows.Forms.PictureBox()
        Me.PIC8 = New System.Windows.Forms.PictureBox()
        Me.PIC9 = New System.Windows.Forms.PictureBox()
        Me.PIC10 = New System.Windows.Forms.PictureBox()
        Me.PIC11 = New System.Windows.Forms.PictureBox()
        Me.PIC12 = New System.Windows.Forms.PictureBox()
        Me.PIC13 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PIC99 = New System.Windows.Forms.PictureBox()
        Me.LB101 = New System.Windows.Forms.Label()
        Me.LB16 = New System.Windows.Forms.Label()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.CmdClr2 = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.CmdClr1 = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.OPA2 = New System.Windows.Forms.RadioButton()
        Me.OPA1 = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PIC99, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PIC0
        '
        Me.PIC0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC0.Location = New System.Drawing.Point(6, 24)
        Me.PIC0.Name = "PIC0"
        Me.PIC0.Size = New System.Drawing.Size(120, 120)
        Me.PIC0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC0.TabIndex = 0
        Me.PIC0.TabStop = False
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC1.Location = New System.Drawing.Point(132, 24)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(120, 120)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 1
        Me.PIC1.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC2.Location = New System.Drawing.Point(258, 24)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(120, 120)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 2
        Me.PIC2.TabStop = False
        '
        'PIC3
        '
        Me.PIC3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC3.Location = New System.Drawing.Point(384, 24)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(120, 120)
        Me.PIC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC3.TabIndex = 3
        Me.PIC3.TabStop = False
        '
        'PIC4
        '
        Me.PIC4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC4.Location = New System.Drawing.Point(510, 24)
        Me.PIC4.Name = "PIC4"
        Me.PIC4.Size = New System.Drawing.Size(120, 120)
        Me.PIC4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC4.TabIndex = 4
        Me.PIC4.TabStop = False
        '
        'PIC5
        '
        Me.PIC5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC5.Location = New System.Drawing.Point(636, 24)
        Me.PIC5.Name = "PIC5"
        Me.PIC5.Size = New System.Drawing.Size(120, 120)
        Me.PIC5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC5.TabIndex = 5
        Me.PIC5.TabStop = False
        '
        'PIC6
        '
        Me.PIC6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC6.Location = New System.Drawing.Point(762, 24)
        Me.PIC6.Name = "PIC6"
        Me.PIC6.Size = New System.Drawing.Size(120, 120)
        Me.PIC6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC6.TabIndex = 6
        Me.PIC6.TabStop = False
        '
        'PIC7
        '
        Me.PIC7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC7.Location = New System.Drawing.Point(888, 24)
        Me.PIC7.Name = "PIC7"
        Me.PIC7.Size = New System.Drawing.Size(120, 120)
        Me.PIC7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC7.TabIndex = 7
        Me.PIC7.TabStop = False
        '
        'PIC8
        '
        Me.PIC8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC8.Location = New System.Drawing.Point(6, 167)
        Me.PIC8.Name = "PIC8"
        Me.PIC8.Size = New System.Drawing.Size(120, 120)
        Me.PIC8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC8.TabIndex = 8
        Me.PIC8.TabStop = False
        '
        'PIC9
        '
        Me.PIC9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC9.Location = New System.Drawing.Point(132, 167)
        Me.PIC9.Name = "PIC9"
        Me.PIC9.Size = New System.Drawing.Size(120, 120)
        Me.PIC9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC9.TabIndex = 9
        Me.PIC9.TabStop = False
        '
        'PIC10
        '
        Me.PIC10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC10.Location = New System.Drawing.Point(258, 167)
        Me.PIC10.Name = "PIC10"
        Me.PIC10.Size = New System.Drawing.Size(120, 120)
        Me.PIC10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC10.TabIndex = 10
        Me.PIC10.TabStop = False
        '
        'PIC11
        '
        Me.PIC11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC11.Location = New System.Drawing.Point(384, 167)
        Me.PIC11.Name = "PIC11"
        Me.PIC11.Size = New System.Drawing.Size(120, 120)
        Me.PIC11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC11.TabIndex = 11
        Me.PIC11.TabStop = False
        '
        'PIC12
        '
        Me.PIC12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC12.Location = New System.Drawing.Point(762, 167)
        Me.PIC12.Name = "PIC12"
        Me.PIC12.Size = New System.Drawing.Size(120, 120)
        Me.PIC12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC12.TabIndex = 12
        Me.PIC12.TabStop = False
        '
        'PIC13
        '
        Me.PIC13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC13.Location = New System.Drawing.Point(888, 167)
        Me.PIC13.Name = "PIC13"
        Me.PIC13.Size = New System.Drawing.Size(120, 120)
        Me.PIC13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC13.TabIndex = 13
        Me.PIC13.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "NO-1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(172, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "NO-2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(301, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 12)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "NO-3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(673, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 12)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "NO-6"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(551, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 12)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "NO-5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(429, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 12)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "NO-4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(926, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "NO-8"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(805, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 12)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "NO-7"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(429, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 12)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "NO-12"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(301, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 12)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "NO-11"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(172, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 12)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "NO-10"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(42, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 12)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "NO-9"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(926, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "動作時"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(805, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "開始時"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.PIC99)
        Me.GroupBox1.Controls.Add(Me.LB101)
        Me.GroupBox1.Controls.Add(Me.LB16)
        Me.GroupBox1.Controls.Add(Me.LB15)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.LB14)
        Me.GroupBox1.Controls.Add(Me.LB13)
        Me.GroupBox1.Controls.Add(Me.LB12)
        Me.GroupBox1.Controls.Add(Me.LB10)
        Me.GroupBox1.Controls.Add(Me.LB11)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(11, 343)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(996, 176)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "画像データ"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 15)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "画像サイズ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(753, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(224, 15)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "右クリック : 画像の選択と情報表示　"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(753, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(187, 15)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "左クリック : 画像ファイルの選択"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC99
        '
        Me.PIC99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC99.Location = New System.Drawing.Point(489, 60)
        Me.PIC99.Name = "PIC99"
        Me.PIC99.Size = New System.Drawing.Size(111, 82)
        Me.PIC99.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PIC99.TabIndex = 32
        Me.PIC99.TabStop = False
        Me.PIC99.Visible = False
        '
        'LB101
        '
        Me.LB101.Location = New System.Drawing.Point(681, 144)
        Me.LB101.Name = "LB101"
        Me.LB101.Size = New System.Drawing.Size(291, 15)
        Me.LB101.TabIndex = 9
        Me.LB101.Text = "LB101-画面解像度"
        Me.LB101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB16
        '
        Me.LB16.AutoSize = True
        Me.LB16.Location = New System.Drawing.Point(218, 144)
        Me.LB16.Name = "LB16"
        Me.LB16.Size = New System.Drawing.Size(22, 15)
        Me.LB16.TabIndex = 8
        Me.LB16.Text = "縦"
        '
        'LB15
        '
        Me.LB15.AutoSize = True
        Me.LB15.Location = New System.Drawing.Point(117, 144)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(22, 15)
        Me.LB15.TabIndex = 7
        Me.LB15.Text = "横"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 144)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 15)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "伸縮率"
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.Location = New System.Drawing.Point(218, 117)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(22, 15)
        Me.LB14.TabIndex = 5
        Me.LB14.Text = "縦"
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.Location = New System.Drawing.Point(117, 117)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(22, 15)
        Me.LB13.TabIndex = 4
        Me.LB13.Text = "横"
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.Location = New System.Drawing.Point(16, 90)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(89, 15)
        Me.LB12.TabIndex = 3
        Me.LB12.Text = "ファイルサイズ "
        '
        'LB10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Location = New System.Drawing.Point(16, 28)
        Me.LB10.Name = "LB10"
        Me.LB10.Size = New System.Drawing.Size(28, 15)
        Me.LB10.TabIndex = 1
        Me.LB10.Text = "NO"
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.Location = New System.Drawing.Point(16, 60)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(69, 15)
        Me.LB11.TabIndex = 0
        Me.LB11.Text = "ファイル名 "
        '
        'CmdClr2
        '
        Me.CmdClr2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr2.Location = New System.Drawing.Point(112, 534)
        Me.CmdClr2.Name = "CmdClr2"
        Me.CmdClr2.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr2.TabIndex = 29
        Me.CmdClr2.Text = "全ｸﾘｱ(&C)"
        Me.ToolTip1.SetToolTip(Me.CmdClr2, "設定した画像をすべてクリアします。")
        Me.CmdClr2.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(919, 534)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 30
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'CmdClr1
        '
        Me.CmdClr1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr1.Location = New System.Drawing.Point(11, 534)
        Me.CmdClr1.Name = "CmdClr1"
        Me.CmdClr1.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr1.TabIndex = 31
        Me.CmdClr1.Text = "選択ｸﾘｱ(&E)"
        Me.ToolTip1.SetToolTip(Me.CmdClr1, "選択している画像をクリアします。")
        Me.CmdClr1.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.OPA2)
        Me.Frame1.Controls.Add(Me.OPA1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(103, 301)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(230, 36)
        Me.Frame1.TabIndex = 42
        Me.Frame1.TabStop = False
        '
        'OPA2
        '
        Me.OPA2.AutoSize = True
        Me.OPA2.BackColor = System.Drawing.SystemColors.Control
        Me.OPA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPA2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPA2.Location = New System.Drawing.Point(113, 12)
        Me.OPA2.Name = "OPA2"
        Me.OPA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPA2.Size = New System.Drawing.Size(91, 19)
        Me.OPA2.TabIndex = 4
        Me.OPA2.TabStop = True
        Me.OPA2.Text = "NOの画像"
        Me.ToolTip1.SetToolTip(Me.OPA2, "停止時にNO画像を表示します。")
        Me.OPA2.UseVisualStyleBackColor = False
        '
        'OPA1
        '
        Me.OPA1.AutoSize = True
        Me.OPA1.BackColor = System.Drawing.SystemColors.Control
        Me.OPA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPA1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPA1.Location = New System.Drawing.Point(20, 12)
        Me.OPA1.Name = "OPA1"
        Me.OPA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPA1.Size = New System.Drawing.Size(70, 19)
        Me.OPA1.TabIndex = 3
        Me.OPA1.TabStop = True
        Me.OPA1.Text = "動作時"
        Me.ToolTip1.SetToolTip(Me.OPA1, "動作時にもNO画像を表示します。")
        Me.OPA1.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(12, 313)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(67, 15)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "動作画像"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1017, 568)
        Me.ShapeContainer1.TabIndex = 44
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Silver
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 9
        Me.LineShape1.X2 = 1006
        Me.LineShape1.Y1 = 296
        Me.LineShape1.Y2 = 296
        '
        'bbb_backgam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1017, 568)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CmdClr1)
        Me.Controls.Add(Me.CmdClr2)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PIC13)
        Me.Controls.Add(Me.PIC12)
        Me.Controls.Add(Me.PIC11)
        Me.Controls.Add(Me.PIC10)
        Me.Controls.Add(Me.PIC9)
        Me.Controls.Add(Me.PIC8)
        Me.Controls.Add(Me.PIC7)
        Me.Controls.Add(Me.PIC6)
        Me.Controls.Add(Me.PIC5)
        Me.Controls.Add(Me.PIC4)
        Me.Controls.Add(Me.PIC3)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.PIC0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bbb_backgam"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "背景画像設定"
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PIC99, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PIC0 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC3 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC4 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC5 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC6 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC7 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC8 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC9 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC10 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC11 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC12 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LB16 As System.Windows.Forms.Label
    Friend WithEvents LB15 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents LB10 As System.Windows.Forms.Label
    Friend WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents CmdClr2 As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents CmdClr1 As System.Windows.Forms.Button
    Friend WithEvents LB101 As System.Windows.Forms.Label
    Friend WithEvents PIC99 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents OPA2 As System.Windows.Forms.RadioButton
    Public WithEvents OPA1 As System.Windows.Forms.RadioButton
    Public WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
