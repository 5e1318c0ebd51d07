<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class set_g3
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
        Me.components = New System.ComponentModel.Container
        Me.LB1 = New System.Windows.Forms.Label
        Me.LB2 = New System.Windows.Forms.Label
        Me.CtMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.サイズTPM = New System.Windows.Forms.ToolStripMenuItem
        Me.位置TPM = New System.Windows.Forms.ToolStripMenuItem
        Me.左TPM = New System.Windows.Forms.ToolStripMenuItem
        Me.中央TPM = New System.Windows.Forms.ToolStripMenuItem
        Me.右TPM = New System.Windows.Forms.ToolStripMenuItem
        Me.BT1 = New System.Windows.Forms.Button
        Me.CmdTST = New System.Windows.Forms.Button
        Me.LBX = New System.Windows.Forms.Label
        Me.CtMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.BackColor = System.Drawing.Color.Transparent
        Me.LB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(314, 92)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(35, 28)
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "LB1"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB1.Visible = False
        '
        'LB2
        '
        Me.LB2.BackColor = System.Drawing.Color.Transparent
        Me.LB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(314, 164)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(35, 27)
        Me.LB2.TabIndex = 1
        Me.LB2.Text = "LB2"
        Me.LB2.Visible = False
        '
        'CtMenu
        '
        Me.CtMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.サイズTPM, Me.位置TPM})
        Me.CtMenu.Name = "ContextMenuStrip1"
        Me.CtMenu.ShowImageMargin = False
        Me.CtMenu.Size = New System.Drawing.Size(94, 48)
        Me.CtMenu.Text = "表示文字の設定"
        '
        'サイズTPM
        '
        Me.サイズTPM.Name = "サイズTPM"
        Me.サイズTPM.Size = New System.Drawing.Size(93, 22)
        Me.サイズTPM.Text = "サイズ(&A)"
        '
        '位置TPM
        '
        Me.位置TPM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左TPM, Me.中央TPM, Me.右TPM})
        Me.位置TPM.Name = "位置TPM"
        Me.位置TPM.Size = New System.Drawing.Size(93, 22)
        Me.位置TPM.Text = "位置(&B)"
        '
        '左TPM
        '
        Me.左TPM.Name = "左TPM"
        Me.左TPM.Size = New System.Drawing.Size(98, 22)
        Me.左TPM.Text = "左"
        '
        '中央TPM
        '
        Me.中央TPM.Name = "中央TPM"
        Me.中央TPM.Size = New System.Drawing.Size(98, 22)
        Me.中央TPM.Text = "中央"
        '
        '右TPM
        '
        Me.右TPM.Name = "右TPM"
        Me.右TPM.Size = New System.Drawing.Size(98, 22)
        Me.右TPM.Text = "右"
        '
        'BT1
        '
        Me.BT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT1.ForeColor = System.Drawing.Color.Gray
        Me.BT1.Location = New System.Drawing.Point(637, 382)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(76, 25)
        Me.BT1.TabIndex = 4
        Me.BT1.Text = "登録(&U)"
        Me.BT1.UseVisualStyleBackColor = True
        '
        'CmdTST
        '
        Me.CmdTST.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTST.Location = New System.Drawing.Point(532, 382)
        Me.CmdTST.Name = "CmdTST"
        Me.CmdTST.Size = New System.Drawing.Size(76, 25)
        Me.CmdTST.TabIndex = 5
        Me.CmdTST.Text = "テスト(&T)"
        Me.CmdTST.UseVisualStyleBackColor = True
        Me.CmdTST.Visible = False
        '
        'LBX
        '
        Me.LBX.AutoSize = True
        Me.LBX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBX.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX.Location = New System.Drawing.Point(126, 134)
        Me.LBX.Name = "LBX"
        Me.LBX.Size = New System.Drawing.Size(36, 17)
        Me.LBX.TabIndex = 6
        Me.LBX.Text = "LBX"
        Me.LBX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBX.Visible = False
        '
        'set_g3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 440)
        Me.Controls.Add(Me.LBX)
        Me.Controls.Add(Me.CmdTST)
        Me.Controls.Add(Me.BT1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "set_g3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form3"
        Me.CtMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents CtMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents サイズTPM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 位置TPM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左TPM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 中央TPM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 右TPM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents CmdTST As System.Windows.Forms.Button
    Friend WithEvents LBX As System.Windows.Forms.Label
End Class
