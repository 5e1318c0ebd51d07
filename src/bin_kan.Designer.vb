<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class bin_kan
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    ''Windows フォーム デザイナを使用して変更できます。  
    ''コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bin_kan))
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.OPE1 = New System.Windows.Forms.RadioButton
        Me.OPE2 = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.OPC2 = New System.Windows.Forms.RadioButton
        Me.OPC1 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.OPB2 = New System.Windows.Forms.RadioButton
        Me.OPB1 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.OPA2 = New System.Windows.Forms.RadioButton
        Me.OPA1 = New System.Windows.Forms.RadioButton
        Me.CmdUpdate = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OPF2 = New System.Windows.Forms.RadioButton
        Me.OPF1 = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.OPX2 = New System.Windows.Forms.RadioButton
        Me.OPX1 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.OPG2 = New System.Windows.Forms.RadioButton
        Me.OPG1 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PIC3 = New System.Windows.Forms.PictureBox
        Me.PIC2 = New System.Windows.Forms.PictureBox
        Me.PIC1 = New System.Windows.Forms.PictureBox
        Me.NUN1 = New System.Windows.Forms.NumericUpDown
        Me.NUN2 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.OPH2 = New System.Windows.Forms.RadioButton
        Me.OPH1 = New System.Windows.Forms.RadioButton
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.OPZ1 = New System.Windows.Forms.RadioButton
        Me.OPZ2 = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.OPJ1 = New System.Windows.Forms.RadioButton
        Me.OPJ2 = New System.Windows.Forms.RadioButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.OPE1)
        Me.Frame4.Controls.Add(Me.OPE2)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(526, 185)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(214, 36)
        Me.Frame4.TabIndex = 10
        Me.Frame4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame4, "マウスのアイコンの使用を設定します。")
        '
        'OPE1
        '
        Me.OPE1.BackColor = System.Drawing.SystemColors.Control
        Me.OPE1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPE1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPE1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPE1.Location = New System.Drawing.Point(20, 11)
        Me.OPE1.Name = "OPE1"
        Me.OPE1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPE1.Size = New System.Drawing.Size(81, 19)
        Me.OPE1.TabIndex = 17
        Me.OPE1.TabStop = True
        Me.OPE1.Text = "する"
        Me.OPE1.UseVisualStyleBackColor = False
        '
        'OPE2
        '
        Me.OPE2.BackColor = System.Drawing.SystemColors.Control
        Me.OPE2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPE2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPE2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPE2.Location = New System.Drawing.Point(112, 11)
        Me.OPE2.Name = "OPE2"
        Me.OPE2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPE2.Size = New System.Drawing.Size(85, 19)
        Me.OPE2.TabIndex = 18
        Me.OPE2.TabStop = True
        Me.OPE2.Text = "しない"
        Me.OPE2.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.OPC2)
        Me.Frame3.Controls.Add(Me.OPC1)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(148, 188)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(214, 36)
        Me.Frame3.TabIndex = 5
        Me.Frame3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame3, "抽選方法を設定します。")
        '
        'OPC2
        '
        Me.OPC2.BackColor = System.Drawing.SystemColors.Control
        Me.OPC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPC2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPC2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPC2.Location = New System.Drawing.Point(112, 12)
        Me.OPC2.Name = "OPC2"
        Me.OPC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPC2.Size = New System.Drawing.Size(85, 18)
        Me.OPC2.TabIndex = 8
        Me.OPC2.TabStop = True
        Me.OPC2.Text = "しない"
        Me.ToolTip1.SetToolTip(Me.OPC2, "同じ数でも、再度、当たりの対象になります。")
        Me.OPC2.UseVisualStyleBackColor = False
        '
        'OPC1
        '
        Me.OPC1.BackColor = System.Drawing.SystemColors.Control
        Me.OPC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPC1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPC1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPC1.Location = New System.Drawing.Point(20, 12)
        Me.OPC1.Name = "OPC1"
        Me.OPC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPC1.Size = New System.Drawing.Size(81, 18)
        Me.OPC1.TabIndex = 7
        Me.OPC1.TabStop = True
        Me.OPC1.Text = "する"
        Me.ToolTip1.SetToolTip(Me.OPC1, "一度出た数はもうでません。")
        Me.OPC1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.OPB2)
        Me.Frame2.Controls.Add(Me.OPB1)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(148, 144)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(214, 36)
        Me.Frame2.TabIndex = 4
        Me.Frame2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame2, "動作中の背景の点滅の使用を設定します。")
        '
        'OPB2
        '
        Me.OPB2.BackColor = System.Drawing.SystemColors.Control
        Me.OPB2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPB2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPB2.Location = New System.Drawing.Point(112, 12)
        Me.OPB2.Name = "OPB2"
        Me.OPB2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPB2.Size = New System.Drawing.Size(77, 18)
        Me.OPB2.TabIndex = 6
        Me.OPB2.TabStop = True
        Me.OPB2.Text = "しない"
        Me.OPB2.UseVisualStyleBackColor = False
        '
        'OPB1
        '
        Me.OPB1.BackColor = System.Drawing.SystemColors.Control
        Me.OPB1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPB1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPB1.Location = New System.Drawing.Point(20, 12)
        Me.OPB1.Name = "OPB1"
        Me.OPB1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPB1.Size = New System.Drawing.Size(61, 18)
        Me.OPB1.TabIndex = 5
        Me.OPB1.TabStop = True
        Me.OPB1.Text = "する"
        Me.OPB1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.OPA2)
        Me.Frame1.Controls.Add(Me.OPA1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(148, 100)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(214, 36)
        Me.Frame1.TabIndex = 3
        Me.Frame1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame1, "サウンドの使用を設定です。")
        '
        'OPA2
        '
        Me.OPA2.BackColor = System.Drawing.SystemColors.Control
        Me.OPA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPA2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPA2.Location = New System.Drawing.Point(112, 12)
        Me.OPA2.Name = "OPA2"
        Me.OPA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPA2.Size = New System.Drawing.Size(73, 18)
        Me.OPA2.TabIndex = 4
        Me.OPA2.TabStop = True
        Me.OPA2.Text = "しない"
        Me.OPA2.UseVisualStyleBackColor = False
        '
        'OPA1
        '
        Me.OPA1.BackColor = System.Drawing.SystemColors.Control
        Me.OPA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPA1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPA1.Location = New System.Drawing.Point(20, 12)
        Me.OPA1.Name = "OPA1"
        Me.OPA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPA1.Size = New System.Drawing.Size(73, 18)
        Me.OPA1.TabIndex = 3
        Me.OPA1.TabStop = True
        Me.OPA1.Text = "する"
        Me.OPA1.UseVisualStyleBackColor = False
        '
        'CmdUpdate
        '
        Me.CmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.CmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdUpdate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdUpdate.Location = New System.Drawing.Point(652, 384)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdUpdate.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpdate.TabIndex = 21
        Me.CmdUpdate.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpdate, "設定を登録します。")
        Me.CmdUpdate.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(141, 375)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(57, 17)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "ストップ"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(21, 375)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "スタート"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(12, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(129, 15)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "静止時間 (1-20秒)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(94, 15)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "マウスの表示"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(67, 15)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "抽選絞込"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(390, 201)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(102, 15)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "アイコンの使用"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(82, 15)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "点滅の使用"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(105, 15)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "サウンドの使用"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(129, 15)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "動作時間 (1-99秒)"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.OPF2)
        Me.GroupBox1.Controls.Add(Me.OPF1)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(148, 282)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(214, 36)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "抽選動作の停止を、マウスのどちらのボタンで行うかの設定です。")
        '
        'OPF2
        '
        Me.OPF2.BackColor = System.Drawing.SystemColors.Control
        Me.OPF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPF2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPF2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPF2.Location = New System.Drawing.Point(112, 12)
        Me.OPF2.Name = "OPF2"
        Me.OPF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPF2.Size = New System.Drawing.Size(85, 18)
        Me.OPF2.TabIndex = 12
        Me.OPF2.TabStop = True
        Me.OPF2.Text = "右ｸﾘｯｸ"
        Me.OPF2.UseVisualStyleBackColor = False
        '
        'OPF1
        '
        Me.OPF1.BackColor = System.Drawing.SystemColors.Control
        Me.OPF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPF1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPF1.Location = New System.Drawing.Point(20, 12)
        Me.OPF1.Name = "OPF1"
        Me.OPF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPF1.Size = New System.Drawing.Size(81, 18)
        Me.OPF1.TabIndex = 11
        Me.OPF1.TabStop = True
        Me.OPF1.Text = "左ｸﾘｯｸ"
        Me.OPF1.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 297)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(67, 15)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "停止方法"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.OPX2)
        Me.Frame7.Controls.Add(Me.OPX1)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(148, 235)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(214, 36)
        Me.Frame7.TabIndex = 6
        Me.Frame7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame7, "抽選でのマウスの使用を設定します、")
        '
        'OPX2
        '
        Me.OPX2.BackColor = System.Drawing.SystemColors.Control
        Me.OPX2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPX2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPX2.Location = New System.Drawing.Point(112, 12)
        Me.OPX2.Name = "OPX2"
        Me.OPX2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPX2.Size = New System.Drawing.Size(85, 18)
        Me.OPX2.TabIndex = 10
        Me.OPX2.TabStop = True
        Me.OPX2.Text = "しない"
        Me.OPX2.UseVisualStyleBackColor = False
        '
        'OPX1
        '
        Me.OPX1.BackColor = System.Drawing.SystemColors.Control
        Me.OPX1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPX1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPX1.Location = New System.Drawing.Point(20, 12)
        Me.OPX1.Name = "OPX1"
        Me.OPX1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPX1.Size = New System.Drawing.Size(81, 18)
        Me.OPX1.TabIndex = 9
        Me.OPX1.TabStop = True
        Me.OPX1.Text = "する"
        Me.OPX1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.OPG2)
        Me.GroupBox2.Controls.Add(Me.OPG1)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(526, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(214, 36)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "停止後に、マウスのクリックまたはキーで、確認してから次に進行するかどうかの設定です。")
        '
        'OPG2
        '
        Me.OPG2.BackColor = System.Drawing.SystemColors.Control
        Me.OPG2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPG2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPG2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPG2.Location = New System.Drawing.Point(112, 12)
        Me.OPG2.Name = "OPG2"
        Me.OPG2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPG2.Size = New System.Drawing.Size(85, 18)
        Me.OPG2.TabIndex = 14
        Me.OPG2.TabStop = True
        Me.OPG2.Text = "しない"
        Me.OPG2.UseVisualStyleBackColor = False
        '
        'OPG1
        '
        Me.OPG1.BackColor = System.Drawing.SystemColors.Control
        Me.OPG1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPG1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPG1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPG1.Location = New System.Drawing.Point(20, 12)
        Me.OPG1.Name = "OPG1"
        Me.OPG1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPG1.Size = New System.Drawing.Size(81, 18)
        Me.OPG1.TabIndex = 13
        Me.OPG1.TabStop = True
        Me.OPG1.Text = "する"
        Me.OPG1.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(390, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "停止確認"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(253, 375)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(57, 17)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "確認"
        '
        'PIC3
        '
        Me.PIC3.BackColor = System.Drawing.SystemColors.Control
        Me.PIC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC3.ErrorImage = Nothing
        Me.PIC3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PIC3.Image = CType(resources.GetObject("PIC3.Image"), System.Drawing.Image)
        Me.PIC3.Location = New System.Drawing.Point(309, 375)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PIC3.Size = New System.Drawing.Size(34, 34)
        Me.PIC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PIC3.TabIndex = 71
        Me.PIC3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PIC3, "インストール先の「next.ico」ファイルになります。")
        '
        'PIC2
        '
        Me.PIC2.BackColor = System.Drawing.SystemColors.Control
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC2.ErrorImage = Nothing
        Me.PIC2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PIC2.Image = CType(resources.GetObject("PIC2.Image"), System.Drawing.Image)
        Me.PIC2.Location = New System.Drawing.Point(197, 375)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PIC2.Size = New System.Drawing.Size(34, 34)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PIC2.TabIndex = 57
        Me.PIC2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PIC2, "インストール先の「stop.ico」ファイルになります。")
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.SystemColors.Control
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC1.ErrorImage = CType(resources.GetObject("PIC1.ErrorImage"), System.Drawing.Image)
        Me.PIC1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PIC1.Image = CType(resources.GetObject("PIC1.Image"), System.Drawing.Image)
        Me.PIC1.Location = New System.Drawing.Point(93, 375)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PIC1.Size = New System.Drawing.Size(34, 34)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PIC1.TabIndex = 56
        Me.PIC1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PIC1, "インストール先の「go.ico」ファイルになります。")
        '
        'NUN1
        '
        Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN1.Location = New System.Drawing.Point(148, 19)
        Me.NUN1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NUN1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN1.Name = "NUN1"
        Me.NUN1.Size = New System.Drawing.Size(40, 22)
        Me.NUN1.TabIndex = 1
        Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN1, "抽選の点滅時間を設定します。(1-99秒)")
        Me.NUN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN2
        '
        Me.NUN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN2.Location = New System.Drawing.Point(148, 58)
        Me.NUN2.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUN2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN2.Name = "NUN2"
        Me.NUN2.Size = New System.Drawing.Size(40, 22)
        Me.NUN2.TabIndex = 2
        Me.NUN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN2, "抽選結果の静止時間を設定します。(1-20秒)")
        Me.NUN2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.OPH2)
        Me.GroupBox3.Controls.Add(Me.OPH1)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(526, 142)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(214, 36)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "停止後に、マウスのクリックまたはキーで、確認してから次に進行するかどうかの設定です。")
        '
        'OPH2
        '
        Me.OPH2.BackColor = System.Drawing.SystemColors.Control
        Me.OPH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPH2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPH2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPH2.Location = New System.Drawing.Point(112, 12)
        Me.OPH2.Name = "OPH2"
        Me.OPH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPH2.Size = New System.Drawing.Size(85, 18)
        Me.OPH2.TabIndex = 16
        Me.OPH2.TabStop = True
        Me.OPH2.Text = "維持"
        Me.OPH2.UseVisualStyleBackColor = False
        '
        'OPH1
        '
        Me.OPH1.BackColor = System.Drawing.SystemColors.Control
        Me.OPH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPH1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPH1.Location = New System.Drawing.Point(20, 12)
        Me.OPH1.Name = "OPH1"
        Me.OPH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPH1.Size = New System.Drawing.Size(81, 18)
        Me.OPH1.TabIndex = 15
        Me.OPH1.TabStop = True
        Me.OPH1.Text = "初期化"
        Me.OPH1.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.OPZ1)
        Me.Frame8.Controls.Add(Me.OPZ2)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(526, 235)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(214, 36)
        Me.Frame8.TabIndex = 11
        Me.Frame8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame8, "抽選画面の背景に画像を設定します。")
        '
        'OPZ1
        '
        Me.OPZ1.BackColor = System.Drawing.SystemColors.Control
        Me.OPZ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPZ1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPZ1.Location = New System.Drawing.Point(20, 11)
        Me.OPZ1.Name = "OPZ1"
        Me.OPZ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPZ1.Size = New System.Drawing.Size(81, 19)
        Me.OPZ1.TabIndex = 19
        Me.OPZ1.TabStop = True
        Me.OPZ1.Text = "する"
        Me.OPZ1.UseVisualStyleBackColor = False
        '
        'OPZ2
        '
        Me.OPZ2.BackColor = System.Drawing.SystemColors.Control
        Me.OPZ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPZ2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPZ2.Location = New System.Drawing.Point(112, 12)
        Me.OPZ2.Name = "OPZ2"
        Me.OPZ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPZ2.Size = New System.Drawing.Size(85, 19)
        Me.OPZ2.TabIndex = 2120
        Me.OPZ2.TabStop = True
        Me.OPZ2.Text = "しない"
        Me.OPZ2.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.OPJ1)
        Me.GroupBox4.Controls.Add(Me.OPJ2)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(526, 282)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox4.Size = New System.Drawing.Size(214, 36)
        Me.GroupBox4.TabIndex = 80
        Me.GroupBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "当たり確認画面で消込をおこなうかどうかの設定")
        '
        'OPJ1
        '
        Me.OPJ1.BackColor = System.Drawing.SystemColors.Control
        Me.OPJ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPJ1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPJ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPJ1.Location = New System.Drawing.Point(20, 11)
        Me.OPJ1.Name = "OPJ1"
        Me.OPJ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPJ1.Size = New System.Drawing.Size(81, 19)
        Me.OPJ1.TabIndex = 19
        Me.OPJ1.TabStop = True
        Me.OPJ1.Text = "する"
        Me.OPJ1.UseVisualStyleBackColor = False
        '
        'OPJ2
        '
        Me.OPJ2.BackColor = System.Drawing.SystemColors.Control
        Me.OPJ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPJ2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPJ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPJ2.Location = New System.Drawing.Point(112, 12)
        Me.OPJ2.Name = "OPJ2"
        Me.OPJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPJ2.Size = New System.Drawing.Size(85, 19)
        Me.OPJ2.TabIndex = 2120
        Me.OPJ2.TabStop = True
        Me.OPJ2.Text = "しない"
        Me.OPJ2.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(390, 154)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(101, 15)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "スタート文字列"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(390, 246)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(112, 15)
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "背景画像の使用"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(390, 298)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(97, 15)
        Me.Label15.TabIndex = 79
        Me.Label15.Text = "当選者の消込"
        '
        'bin_kan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 420)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.NUN2)
        Me.Controls.Add(Me.NUN1)
        Me.Controls.Add(Me.PIC3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CmdUpdate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bin_kan"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "環境設定"
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents PIC2 As System.Windows.Forms.PictureBox
    Public WithEvents PIC1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents OPE1 As System.Windows.Forms.RadioButton
    Public WithEvents OPE2 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents OPC2 As System.Windows.Forms.RadioButton
    Public WithEvents OPC1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents OPB2 As System.Windows.Forms.RadioButton
    Public WithEvents OPB1 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents OPA2 As System.Windows.Forms.RadioButton
    Public WithEvents OPA1 As System.Windows.Forms.RadioButton
    Public WithEvents CmdUpdate As System.Windows.Forms.Button
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents OPF2 As System.Windows.Forms.RadioButton
    Public WithEvents OPF1 As System.Windows.Forms.RadioButton
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents OPX2 As System.Windows.Forms.RadioButton
    Public WithEvents OPX1 As System.Windows.Forms.RadioButton
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents OPG2 As System.Windows.Forms.RadioButton
    Public WithEvents OPG1 As System.Windows.Forms.RadioButton
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents PIC3 As System.Windows.Forms.PictureBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN2 As System.Windows.Forms.NumericUpDown
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents OPH2 As System.Windows.Forms.RadioButton
    Public WithEvents OPH1 As System.Windows.Forms.RadioButton
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents OPZ1 As System.Windows.Forms.RadioButton
    Public WithEvents OPZ2 As System.Windows.Forms.RadioButton
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents OPJ1 As System.Windows.Forms.RadioButton
    Public WithEvents OPJ2 As System.Windows.Forms.RadioButton
#End Region
End Class
