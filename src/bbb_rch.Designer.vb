<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bbb_rch
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントのリストをクリーンアップします。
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
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.OPA2 = New System.Windows.Forms.RadioButton()
        Me.OPA1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmdUpdate = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NUN2 = New System.Windows.Forms.NumericUpDown()
        Me.NUN1 = New System.Windows.Forms.NumericUpDown()
        Me.NUN3 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.HS1 = New System.Windows.Forms.HScrollBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LX1 = New System.Windows.Forms.Label()
        Me.LX2 = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.OPA2)
        Me.Frame1.Controls.Add(Me.OPA1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(148, 151)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(214, 36)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame1, "抽選の連続停止の設定です。")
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "連続停止"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(11, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(129, 15)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "停止時間 (1-10秒)"
        '
        'CmdUpdate
        '
        Me.CmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.CmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdUpdate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdUpdate.Location = New System.Drawing.Point(300, 253)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdUpdate.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpdate.TabIndex = 2
        Me.CmdUpdate.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpdate, "設定を登録します。")
        Me.CmdUpdate.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(11, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "リーチ停止"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(92, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(62, 15)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "当たり№"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(11, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(67, 15)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "点滅停止"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(92, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(62, 15)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "当たり№"
        '
        'NUN2
        '
        Me.NUN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN2.Location = New System.Drawing.Point(168, 50)
        Me.NUN2.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NUN2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN2.Name = "NUN2"
        Me.NUN2.Size = New System.Drawing.Size(40, 22)
        Me.NUN2.TabIndex = 64
        Me.NUN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUN2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN1
        '
        Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN1.Location = New System.Drawing.Point(168, 16)
        Me.NUN1.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NUN1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN1.Name = "NUN1"
        Me.NUN1.Size = New System.Drawing.Size(40, 22)
        Me.NUN1.TabIndex = 63
        Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN3
        '
        Me.NUN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN3.Location = New System.Drawing.Point(168, 201)
        Me.NUN3.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN3.Name = "NUN3"
        Me.NUN3.Size = New System.Drawing.Size(40, 22)
        Me.NUN3.TabIndex = 65
        Me.NUN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUN3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(231, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(131, 15)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "以上でリーチを作動"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(231, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(153, 15)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "以上で点滅停止を作動"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(75, 15)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "リーチ配分"
        '
        'HS1
        '
        Me.HS1.Location = New System.Drawing.Point(168, 111)
        Me.HS1.Maximum = 109
        Me.HS1.Name = "HS1"
        Me.HS1.Size = New System.Drawing.Size(220, 17)
        Me.HS1.TabIndex = 69
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(166, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 70
        Me.Label9.Text = "3択"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(311, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(38, 12)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "スロー"
        '
        'LX1
        '
        Me.LX1.AutoSize = True
        Me.LX1.BackColor = System.Drawing.SystemColors.Control
        Me.LX1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LX1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LX1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LX1.Location = New System.Drawing.Point(195, 88)
        Me.LX1.Name = "LX1"
        Me.LX1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LX1.Size = New System.Drawing.Size(29, 12)
        Me.LX1.TabIndex = 72
        Me.LX1.Text = "***%"
        '
        'LX2
        '
        Me.LX2.AutoSize = True
        Me.LX2.BackColor = System.Drawing.SystemColors.Control
        Me.LX2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LX2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LX2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LX2.Location = New System.Drawing.Point(355, 88)
        Me.LX2.Name = "LX2"
        Me.LX2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LX2.Size = New System.Drawing.Size(29, 12)
        Me.LX2.TabIndex = 73
        Me.LX2.Text = "***%"
        '
        'bbb_rch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 288)
        Me.Controls.Add(Me.LX2)
        Me.Controls.Add(Me.LX1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.HS1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.NUN2)
        Me.Controls.Add(Me.NUN1)
        Me.Controls.Add(Me.NUN3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdUpdate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bbb_rch"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "停止設定"
        Me.Frame1.ResumeLayout(False)
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents OPA2 As System.Windows.Forms.RadioButton
    Public WithEvents OPA1 As System.Windows.Forms.RadioButton
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents CmdUpdate As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NUN2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN3 As System.Windows.Forms.NumericUpDown
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents HS1 As System.Windows.Forms.HScrollBar
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents LX1 As System.Windows.Forms.Label
    Public WithEvents LX2 As System.Windows.Forms.Label
End Class
