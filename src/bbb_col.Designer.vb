<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bbb_col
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
        Me.BT1 = New System.Windows.Forms.Button()
        Me.BT2 = New System.Windows.Forms.Button()
        Me.BT3 = New System.Windows.Forms.Button()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.OP6 = New System.Windows.Forms.RadioButton()
        Me.OP5 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TX1 = New System.Windows.Forms.TextBox()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BT5 = New System.Windows.Forms.Button()
        Me.BT4 = New System.Windows.Forms.Button()
        Me.LL5 = New System.Windows.Forms.Label()
        Me.LL1 = New System.Windows.Forms.Label()
        Me.LL3 = New System.Windows.Forms.Label()
        Me.LL2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LB101 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BT1
        '
        Me.BT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT1.Location = New System.Drawing.Point(15, 38)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(88, 25)
        Me.BT1.TabIndex = 0
        Me.BT1.Text = "文字色(&A)"
        Me.ToolTip1.SetToolTip(Me.BT1, "文字色を設定します。")
        Me.BT1.UseVisualStyleBackColor = True
        '
        'BT2
        '
        Me.BT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT2.Location = New System.Drawing.Point(15, 81)
        Me.BT2.Name = "BT2"
        Me.BT2.Size = New System.Drawing.Size(88, 25)
        Me.BT2.TabIndex = 1
        Me.BT2.Text = "背景色(&B)"
        Me.ToolTip1.SetToolTip(Me.BT2, "背景色を設定します。")
        Me.BT2.UseVisualStyleBackColor = True
        '
        'BT3
        '
        Me.BT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT3.Location = New System.Drawing.Point(15, 128)
        Me.BT3.Name = "BT3"
        Me.BT3.Size = New System.Drawing.Size(88, 25)
        Me.BT3.TabIndex = 2
        Me.BT3.Text = "フォント(&C)"
        Me.ToolTip1.SetToolTip(Me.BT3, "フォントを設定します。")
        Me.BT3.UseVisualStyleBackColor = True
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.BackColor = System.Drawing.Color.Black
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.ForeColor = System.Drawing.Color.White
        Me.LB2.Location = New System.Drawing.Point(135, 171)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(50, 5)
        Me.LB2.TabIndex = 5
        Me.LB2.Text = "[Backspace]:機能説明"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.BackColor = System.Drawing.Color.Black
        Me.LB3.ForeColor = System.Drawing.Color.White
        Me.LB3.Location = New System.Drawing.Point(287, 164)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(35, 12)
        Me.LB3.TabIndex = 6
        Me.LB3.Text = "5回目"
        Me.LB3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "使い方表示"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 262)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "回数表示"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP2)
        Me.GroupBox1.Controls.Add(Me.OP1)
        Me.GroupBox1.Location = New System.Drawing.Point(128, 201)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(174, 36)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "使い方の表示を設定します。")
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(96, 10)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(61, 19)
        Me.OP2.TabIndex = 1
        Me.OP2.TabStop = True
        Me.OP2.Text = "しない"
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(11, 10)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(49, 19)
        Me.OP1.TabIndex = 0
        Me.OP1.TabStop = True
        Me.OP1.Text = "する"
        Me.OP1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OP4)
        Me.GroupBox2.Controls.Add(Me.OP3)
        Me.GroupBox2.Location = New System.Drawing.Point(128, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(173, 36)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "抽選回数の表示を設定します。")
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP4.Location = New System.Drawing.Point(96, 11)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(61, 19)
        Me.OP4.TabIndex = 1
        Me.OP4.TabStop = True
        Me.OP4.Text = "しない"
        Me.OP4.UseVisualStyleBackColor = True
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(11, 11)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(49, 19)
        Me.OP3.TabIndex = 0
        Me.OP3.TabStop = True
        Me.OP3.Text = "する"
        Me.OP3.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(594, 302)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 7
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'LB1
        '
        Me.LB1.BackColor = System.Drawing.Color.Maroon
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.ForeColor = System.Drawing.Color.White
        Me.LB1.Location = New System.Drawing.Point(128, 38)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(203, 145)
        Me.LB1.TabIndex = 13
        Me.LB1.Text = "77"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OP6)
        Me.GroupBox3.Controls.Add(Me.OP5)
        Me.GroupBox3.Location = New System.Drawing.Point(477, 201)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(173, 36)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "スタート(左上)の表示を設定します。")
        '
        'OP6
        '
        Me.OP6.AutoSize = True
        Me.OP6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP6.Location = New System.Drawing.Point(95, 11)
        Me.OP6.Name = "OP6"
        Me.OP6.Size = New System.Drawing.Size(61, 19)
        Me.OP6.TabIndex = 1
        Me.OP6.TabStop = True
        Me.OP6.Text = "しない"
        Me.OP6.UseVisualStyleBackColor = True
        '
        'OP5
        '
        Me.OP5.AutoSize = True
        Me.OP5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP5.Location = New System.Drawing.Point(13, 11)
        Me.OP5.Name = "OP5"
        Me.OP5.Size = New System.Drawing.Size(49, 19)
        Me.OP5.TabIndex = 0
        Me.OP5.TabStop = True
        Me.OP5.Text = "する"
        Me.OP5.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(372, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 15)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "スタート表示"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(372, 263)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "表示文字"
        '
        'TX1
        '
        Me.TX1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX1.Location = New System.Drawing.Point(477, 263)
        Me.TX1.Name = "TX1"
        Me.TX1.Size = New System.Drawing.Size(86, 22)
        Me.TX1.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TX1, "スタート表示の最初の文字列を設定します。")
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.BackColor = System.Drawing.Color.Black
        Me.LB5.ForeColor = System.Drawing.Color.White
        Me.LB5.Location = New System.Drawing.Point(134, 46)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(45, 12)
        Me.LB5.TabIndex = 18
        Me.LB5.Text = "次は1等"
        '
        'BT5
        '
        Me.BT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT5.Location = New System.Drawing.Point(364, 81)
        Me.BT5.Name = "BT5"
        Me.BT5.Size = New System.Drawing.Size(88, 25)
        Me.BT5.TabIndex = 25
        Me.BT5.Text = "背景色(&E)"
        Me.ToolTip1.SetToolTip(Me.BT5, "背景色を設定します。")
        Me.BT5.UseVisualStyleBackColor = True
        '
        'BT4
        '
        Me.BT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT4.Location = New System.Drawing.Point(364, 38)
        Me.BT4.Name = "BT4"
        Me.BT4.Size = New System.Drawing.Size(88, 25)
        Me.BT4.TabIndex = 24
        Me.BT4.Text = "文字色(&D)"
        Me.ToolTip1.SetToolTip(Me.BT4, "文字色を設定します。")
        Me.BT4.UseVisualStyleBackColor = True
        '
        'LL5
        '
        Me.LL5.AutoSize = True
        Me.LL5.BackColor = System.Drawing.Color.Black
        Me.LL5.ForeColor = System.Drawing.Color.White
        Me.LL5.Location = New System.Drawing.Point(485, 46)
        Me.LL5.Name = "LL5"
        Me.LL5.Size = New System.Drawing.Size(45, 12)
        Me.LL5.TabIndex = 23
        Me.LL5.Text = "次は1等"
        '
        'LL1
        '
        Me.LL1.BackColor = System.Drawing.Color.Maroon
        Me.LL1.Font = New System.Drawing.Font("MS UI Gothic", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LL1.ForeColor = System.Drawing.Color.White
        Me.LL1.Location = New System.Drawing.Point(477, 38)
        Me.LL1.Name = "LL1"
        Me.LL1.Size = New System.Drawing.Size(205, 145)
        Me.LL1.TabIndex = 22
        Me.LL1.Text = "77"
        Me.LL1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LL3
        '
        Me.LL3.AutoSize = True
        Me.LL3.BackColor = System.Drawing.Color.Black
        Me.LL3.ForeColor = System.Drawing.Color.White
        Me.LL3.Location = New System.Drawing.Point(638, 165)
        Me.LL3.Name = "LL3"
        Me.LL3.Size = New System.Drawing.Size(35, 12)
        Me.LL3.TabIndex = 21
        Me.LL3.Text = "5回目"
        Me.LL3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LL2
        '
        Me.LL2.AutoSize = True
        Me.LL2.BackColor = System.Drawing.Color.Black
        Me.LL2.Font = New System.Drawing.Font("MS UI Gothic", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LL2.ForeColor = System.Drawing.Color.White
        Me.LL2.Location = New System.Drawing.Point(486, 171)
        Me.LL2.Name = "LL2"
        Me.LL2.Size = New System.Drawing.Size(50, 5)
        Me.LL2.TabIndex = 20
        Me.LL2.Text = "[Backspace]:機能説明"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(127, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 15)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "スタンバイ時"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(484, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 15)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "停止確認時"
        '
        'LB101
        '
        Me.LB101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB101.Location = New System.Drawing.Point(15, 305)
        Me.LB101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB101.Name = "LB101"
        Me.LB101.Size = New System.Drawing.Size(551, 19)
        Me.LB101.TabIndex = 183
        Me.LB101.Text = "LB101-画面解像度"
        Me.LB101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bbb_col
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 339)
        Me.Controls.Add(Me.LB101)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BT5)
        Me.Controls.Add(Me.BT4)
        Me.Controls.Add(Me.LL5)
        Me.Controls.Add(Me.LL3)
        Me.Controls.Add(Me.LL2)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.TX1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.BT3)
        Me.Controls.Add(Me.BT2)
        Me.Controls.Add(Me.BT1)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LL1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bbb_col"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "画面設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents BT2 As System.Windows.Forms.Button
    Friend WithEvents BT3 As System.Windows.Forms.Button
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OP6 As System.Windows.Forms.RadioButton
    Friend WithEvents OP5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TX1 As System.Windows.Forms.TextBox
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LL5 As System.Windows.Forms.Label
    Friend WithEvents LL1 As System.Windows.Forms.Label
    Friend WithEvents LL3 As System.Windows.Forms.Label
    Friend WithEvents LL2 As System.Windows.Forms.Label
    Friend WithEvents BT5 As System.Windows.Forms.Button
    Friend WithEvents BT4 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LB101 As System.Windows.Forms.Label
End Class
