<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bbb_rmv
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.CmdAdd = New System.Windows.Forms.Button()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LIST1 = New System.Windows.Forms.ListBox()
        Me.CmdDel = New System.Windows.Forms.Button()
        Me.CmdClr = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "除外する数"
        '
        'TXT1
        '
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TXT1.Location = New System.Drawing.Point(104, 12)
        Me.TXT1.MaxLength = 6
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(88, 22)
        Me.TXT1.TabIndex = 1
        Me.TXT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TXT1, "抽選しない数字を入力します。")
        '
        'CmdAdd
        '
        Me.CmdAdd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdAdd.Location = New System.Drawing.Point(204, 10)
        Me.CmdAdd.Name = "CmdAdd"
        Me.CmdAdd.Size = New System.Drawing.Size(88, 25)
        Me.CmdAdd.TabIndex = 2
        Me.CmdAdd.Text = "追加(&A)"
        Me.ToolTip1.SetToolTip(Me.CmdAdd, "入力した数字を一覧に追加します。")
        Me.CmdAdd.UseVisualStyleBackColor = True
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(12, 44)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(45, 15)
        Me.LB2.TabIndex = 3
        Me.LB2.Text = "範囲 : "
        '
        'LIST1
        '
        Me.LIST1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LIST1.FormattingEnabled = True
        Me.LIST1.ItemHeight = 15
        Me.LIST1.Location = New System.Drawing.Point(12, 68)
        Me.LIST1.Name = "LIST1"
        Me.LIST1.Size = New System.Drawing.Size(180, 244)
        Me.LIST1.TabIndex = 4
        '
        'CmdDel
        '
        Me.CmdDel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdDel.Location = New System.Drawing.Point(204, 68)
        Me.CmdDel.Name = "CmdDel"
        Me.CmdDel.Size = New System.Drawing.Size(88, 25)
        Me.CmdDel.TabIndex = 5
        Me.CmdDel.Text = "削除(&D)"
        Me.ToolTip1.SetToolTip(Me.CmdDel, "選択している数字を一覧から削除します。")
        Me.CmdDel.UseVisualStyleBackColor = True
        '
        'CmdClr
        '
        Me.CmdClr.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr.Location = New System.Drawing.Point(204, 99)
        Me.CmdClr.Name = "CmdClr"
        Me.CmdClr.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr.TabIndex = 6
        Me.CmdClr.Text = "全ｸﾘｱ(&C)"
        Me.ToolTip1.SetToolTip(Me.CmdClr, "すべての数字をクリアします。")
        Me.CmdClr.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(204, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "設定数"
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(214, 162)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(59, 15)
        Me.LB1.TabIndex = 8
        Me.LB1.Text = "0 / 200"
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(204, 287)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 9
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'bbb_rmv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 324)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdClr)
        Me.Controls.Add(Me.CmdDel)
        Me.Controls.Add(Me.LIST1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.CmdAdd)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bbb_rmv"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "除外数設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdAdd As System.Windows.Forms.Button
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LIST1 As System.Windows.Forms.ListBox
    Friend WithEvents CmdDel As System.Windows.Forms.Button
    Friend WithEvents CmdClr As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
