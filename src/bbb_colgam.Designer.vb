<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bbb_colgam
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
        Me.NUM2 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NUM4 = New System.Windows.Forms.NumericUpDown()
        Me.NUM3 = New System.Windows.Forms.NumericUpDown()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.OPX2 = New System.Windows.Forms.RadioButton()
        Me.OPX1 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.OPZ2 = New System.Windows.Forms.RadioButton()
        Me.OPZ1 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LB101 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.OPA2 = New System.Windows.Forms.RadioButton()
        Me.OPA1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.OPB2 = New System.Windows.Forms.RadioButton()
        Me.OPB1 = New System.Windows.Forms.RadioButton()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'NUM2
        '
        Me.NUM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM2.Location = New System.Drawing.Point(563, 428)
        Me.NUM2.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NUM2.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NUM2.Name = "NUM2"
        Me.NUM2.Size = New System.Drawing.Size(60, 22)
        Me.NUM2.TabIndex = 5
        Me.NUM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUM2.Value = New Decimal(New Integer() {160, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(487, 428)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 15)
        Me.Label11.TabIndex = 212
        Me.Label11.Text = "高さ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 387)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 15)
        Me.Label3.TabIndex = 211
        Me.Label3.Text = "抽選画面の位置とサイズ"
        '
        'NUM4
        '
        Me.NUM4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM4.Location = New System.Drawing.Point(563, 471)
        Me.NUM4.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUM4.Name = "NUM4"
        Me.NUM4.Size = New System.Drawing.Size(60, 22)
        Me.NUM4.TabIndex = 7
        Me.NUM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUM4.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'NUM3
        '
        Me.NUM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM3.Location = New System.Drawing.Point(398, 469)
        Me.NUM3.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NUM3.Name = "NUM3"
        Me.NUM3.Size = New System.Drawing.Size(60, 22)
        Me.NUM3.TabIndex = 6
        Me.NUM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUM3.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'NUM1
        '
        Me.NUM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM1.Location = New System.Drawing.Point(398, 427)
        Me.NUM1.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(60, 22)
        Me.NUM1.TabIndex = 4
        Me.NUM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUM1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.OPX2)
        Me.GroupBox4.Controls.Add(Me.OPX1)
        Me.GroupBox4.Location = New System.Drawing.Point(103, 412)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(183, 36)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'OPX2
        '
        Me.OPX2.AutoSize = True
        Me.OPX2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX2.Location = New System.Drawing.Point(105, 13)
        Me.OPX2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPX2.Name = "OPX2"
        Me.OPX2.Size = New System.Drawing.Size(55, 19)
        Me.OPX2.TabIndex = 1
        Me.OPX2.TabStop = True
        Me.OPX2.Text = "任意"
        Me.OPX2.UseVisualStyleBackColor = True
        '
        'OPX1
        '
        Me.OPX1.AutoSize = True
        Me.OPX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX1.Location = New System.Drawing.Point(11, 12)
        Me.OPX1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPX1.Name = "OPX1"
        Me.OPX1.Size = New System.Drawing.Size(55, 19)
        Me.OPX1.TabIndex = 0
        Me.OPX1.TabStop = True
        Me.OPX1.Text = "最大"
        Me.OPX1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 427)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 15)
        Me.Label6.TabIndex = 206
        Me.Label6.Text = "サイズ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(487, 471)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 15)
        Me.Label7.TabIndex = 205
        Me.Label7.Text = "Ｙ座標"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(325, 469)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 15)
        Me.Label8.TabIndex = 204
        Me.Label8.Text = "X座標"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(325, 428)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 15)
        Me.Label13.TabIndex = 203
        Me.Label13.Text = "幅"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.OPZ2)
        Me.GroupBox5.Controls.Add(Me.OPZ1)
        Me.GroupBox5.Location = New System.Drawing.Point(103, 456)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(184, 40)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'OPZ2
        '
        Me.OPZ2.AutoSize = True
        Me.OPZ2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ2.Location = New System.Drawing.Point(105, 12)
        Me.OPZ2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPZ2.Name = "OPZ2"
        Me.OPZ2.Size = New System.Drawing.Size(55, 19)
        Me.OPZ2.TabIndex = 1
        Me.OPZ2.TabStop = True
        Me.OPZ2.Text = "任意"
        Me.OPZ2.UseVisualStyleBackColor = True
        '
        'OPZ1
        '
        Me.OPZ1.AutoSize = True
        Me.OPZ1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ1.Location = New System.Drawing.Point(11, 13)
        Me.OPZ1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPZ1.Name = "OPZ1"
        Me.OPZ1.Size = New System.Drawing.Size(73, 19)
        Me.OPZ1.TabIndex = 0
        Me.OPZ1.TabStop = True
        Me.OPZ1.Text = "センタ－"
        Me.OPZ1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 469)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 15)
        Me.Label14.TabIndex = 201
        Me.Label14.Text = "表示位置"
        '
        'LB101
        '
        Me.LB101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB101.Location = New System.Drawing.Point(13, 609)
        Me.LB101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB101.Name = "LB101"
        Me.LB101.Size = New System.Drawing.Size(551, 19)
        Me.LB101.TabIndex = 200
        Me.LB101.Text = "LB101-画面解像度"
        Me.LB101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(584, 611)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 8
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Location = New System.Drawing.Point(12, 12)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(660, 360)
        Me.PIC1.TabIndex = 215
        Me.PIC1.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2.Location = New System.Drawing.Point(209, 143)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(194, 131)
        Me.PIC2.TabIndex = 217
        Me.PIC2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 566)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 218
        Me.Label1.Text = "透過"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.OPA2)
        Me.GroupBox6.Controls.Add(Me.OPA1)
        Me.GroupBox6.Location = New System.Drawing.Point(103, 552)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(184, 40)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        '
        'OPA2
        '
        Me.OPA2.AutoSize = True
        Me.OPA2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA2.Location = New System.Drawing.Point(105, 12)
        Me.OPA2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPA2.Name = "OPA2"
        Me.OPA2.Size = New System.Drawing.Size(61, 19)
        Me.OPA2.TabIndex = 1
        Me.OPA2.TabStop = True
        Me.OPA2.Text = "しない"
        Me.OPA2.UseVisualStyleBackColor = True
        '
        'OPA1
        '
        Me.OPA1.AutoSize = True
        Me.OPA1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA1.Location = New System.Drawing.Point(11, 13)
        Me.OPA1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPA1.Name = "OPA1"
        Me.OPA1.Size = New System.Drawing.Size(49, 19)
        Me.OPA1.TabIndex = 0
        Me.OPA1.TabStop = True
        Me.OPA1.Text = "する"
        Me.OPA1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 516)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 221
        Me.Label2.Text = "表示順"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.OPB2)
        Me.GroupBox7.Controls.Add(Me.OPB1)
        Me.GroupBox7.Location = New System.Drawing.Point(102, 504)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(184, 40)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        '
        'OPB2
        '
        Me.OPB2.AutoSize = True
        Me.OPB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB2.Location = New System.Drawing.Point(105, 12)
        Me.OPB2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPB2.Name = "OPB2"
        Me.OPB2.Size = New System.Drawing.Size(71, 19)
        Me.OPB2.TabIndex = 1
        Me.OPB2.TabStop = True
        Me.OPB2.Text = "システム"
        Me.OPB2.UseVisualStyleBackColor = True
        '
        'OPB1
        '
        Me.OPB1.AutoSize = True
        Me.OPB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB1.Location = New System.Drawing.Point(11, 13)
        Me.OPB1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPB1.Name = "OPB1"
        Me.OPB1.Size = New System.Drawing.Size(70, 19)
        Me.OPB1.TabIndex = 0
        Me.OPB1.Text = "最前面"
        Me.OPB1.UseVisualStyleBackColor = True
        '
        'bbb_colgam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 648)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.NUM2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NUM4)
        Me.Controls.Add(Me.NUM3)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LB101)
        Me.Controls.Add(Me.CmdUpd)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bbb_colgam"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "位置とサイズ"
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NUM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NUM4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents OPZ2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPZ1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LB101 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents OPA2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPA1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents OPB2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPB1 As System.Windows.Forms.RadioButton
End Class
