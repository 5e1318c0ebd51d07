<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bbb_upfrm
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
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.CmdSel = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.OPA2 = New System.Windows.Forms.RadioButton()
        Me.OPA1 = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.Black
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC1.Location = New System.Drawing.Point(12, 12)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(320, 240)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 0
        Me.PIC1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB14)
        Me.GroupBox1.Controls.Add(Me.LB13)
        Me.GroupBox1.Controls.Add(Me.LB12)
        Me.GroupBox1.Controls.Add(Me.LB11)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(344, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 246)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ファイル情報"
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.Location = New System.Drawing.Point(16, 128)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(22, 15)
        Me.LB14.TabIndex = 3
        Me.LB14.Text = "縦"
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.Location = New System.Drawing.Point(16, 98)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(22, 15)
        Me.LB13.TabIndex = 2
        Me.LB13.Text = "横"
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.Location = New System.Drawing.Point(16, 68)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(89, 15)
        Me.LB12.TabIndex = 1
        Me.LB12.Text = "ファイルサイズ "
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.Location = New System.Drawing.Point(16, 38)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(69, 15)
        Me.LB11.TabIndex = 0
        Me.LB11.Text = "ファイル名 "
        '
        'TXT1
        '
        Me.TXT1.BackColor = System.Drawing.SystemColors.Window
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(12, 264)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.ReadOnly = True
        Me.TXT1.Size = New System.Drawing.Size(470, 22)
        Me.TXT1.TabIndex = 2
        Me.TXT1.TabStop = False
        '
        'CmdSel
        '
        Me.CmdSel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdSel.Location = New System.Drawing.Point(488, 262)
        Me.CmdSel.Name = "CmdSel"
        Me.CmdSel.Size = New System.Drawing.Size(88, 25)
        Me.CmdSel.TabIndex = 3
        Me.CmdSel.Text = "参照(&S)"
        Me.ToolTip1.SetToolTip(Me.CmdSel, "起動画面の画像ファイルを選択します。")
        Me.CmdSel.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.OPA2)
        Me.Frame1.Controls.Add(Me.OPA1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(103, 293)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(180, 36)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        '
        'OPA2
        '
        Me.OPA2.AutoSize = True
        Me.OPA2.BackColor = System.Drawing.SystemColors.Control
        Me.OPA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OPA2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OPA2.Location = New System.Drawing.Point(95, 12)
        Me.OPA2.Name = "OPA2"
        Me.OPA2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OPA2.Size = New System.Drawing.Size(60, 19)
        Me.OPA2.TabIndex = 1
        Me.OPA2.TabStop = True
        Me.OPA2.Text = "しない"
        Me.ToolTip1.SetToolTip(Me.OPA2, "通常のメニュー画面で起動します。")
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
        Me.OPA1.Size = New System.Drawing.Size(50, 19)
        Me.OPA1.TabIndex = 0
        Me.OPA1.TabStop = True
        Me.OPA1.Text = "する"
        Me.ToolTip1.SetToolTip(Me.OPA1, "次回の起動時に画像を全画面に表示します。")
        Me.OPA1.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(12, 305)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(67, 15)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "起動画面"
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(488, 302)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 6
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'bbb_upfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 338)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CmdSel)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PIC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bbb_upfrm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "起動画面設定"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdSel As System.Windows.Forms.Button
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents OPA2 As System.Windows.Forms.RadioButton
    Public WithEvents OPA1 As System.Windows.Forms.RadioButton
    Public WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
