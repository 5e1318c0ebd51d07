<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.LBX = New System.Windows.Forms.Label
        Me.LBY = New System.Windows.Forms.Label
        Me.LBZ = New System.Windows.Forms.Label
        Me.Trymsg = New System.Windows.Forms.Label
        Me.Tstmsg = New System.Windows.Forms.Label
        Me.LBC = New System.Windows.Forms.Label
        Me.DispTM = New System.Windows.Forms.Timer(Me.components)
        Me.LBXF = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'Timer3
        '
        '
        'LBX
        '
        Me.LBX.Location = New System.Drawing.Point(259, 120)
        Me.LBX.Name = "LBX"
        Me.LBX.Size = New System.Drawing.Size(26, 17)
        Me.LBX.TabIndex = 0
        Me.LBX.Text = "LBX"
        Me.LBX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBX.UseCompatibleTextRendering = True
        '
        'LBY
        '
        Me.LBY.AutoSize = True
        Me.LBY.Location = New System.Drawing.Point(633, 386)
        Me.LBY.Name = "LBY"
        Me.LBY.Size = New System.Drawing.Size(26, 12)
        Me.LBY.TabIndex = 2
        Me.LBY.Text = "LBY"
        Me.LBY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBZ
        '
        Me.LBZ.AutoSize = True
        Me.LBZ.Location = New System.Drawing.Point(327, 225)
        Me.LBZ.Name = "LBZ"
        Me.LBZ.Size = New System.Drawing.Size(26, 12)
        Me.LBZ.TabIndex = 3
        Me.LBZ.Text = "LBZ"
        Me.LBZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Trymsg
        '
        Me.Trymsg.AutoSize = True
        Me.Trymsg.BackColor = System.Drawing.Color.Transparent
        Me.Trymsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Trymsg.ForeColor = System.Drawing.Color.Blue
        Me.Trymsg.Location = New System.Drawing.Point(327, 294)
        Me.Trymsg.Name = "Trymsg"
        Me.Trymsg.Size = New System.Drawing.Size(110, 12)
        Me.Trymsg.TabIndex = 4
        Me.Trymsg.Text = ">> ソフト試用中 <<"
        '
        'Tstmsg
        '
        Me.Tstmsg.AutoSize = True
        Me.Tstmsg.BackColor = System.Drawing.Color.Transparent
        Me.Tstmsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tstmsg.ForeColor = System.Drawing.Color.Red
        Me.Tstmsg.Location = New System.Drawing.Point(427, 294)
        Me.Tstmsg.Name = "Tstmsg"
        Me.Tstmsg.Size = New System.Drawing.Size(108, 12)
        Me.Tstmsg.TabIndex = 5
        Me.Tstmsg.Text = ">> お試しモード <<"
        '
        'LBC
        '
        Me.LBC.AutoSize = True
        Me.LBC.Location = New System.Drawing.Point(260, 179)
        Me.LBC.Name = "LBC"
        Me.LBC.Size = New System.Drawing.Size(27, 12)
        Me.LBC.TabIndex = 6
        Me.LBC.Text = "LBC"
        Me.LBC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DispTM
        '
        Me.DispTM.Interval = 1000
        '
        'LBXF
        '
        Me.LBXF.BackColor = System.Drawing.Color.Transparent
        Me.LBXF.Location = New System.Drawing.Point(384, 255)
        Me.LBXF.Name = "LBXF"
        Me.LBXF.Size = New System.Drawing.Size(58, 22)
        Me.LBXF.TabIndex = 73
        Me.LBXF.Text = "LBXF"
        Me.LBXF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBXF.UseCompatibleTextRendering = True
        Me.LBXF.Visible = False
        '
        'main1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(826, 532)
        Me.Controls.Add(Me.LBXF)
        Me.Controls.Add(Me.LBY)
        Me.Controls.Add(Me.LBC)
        Me.Controls.Add(Me.Tstmsg)
        Me.Controls.Add(Me.Trymsg)
        Me.Controls.Add(Me.LBZ)
        Me.Controls.Add(Me.LBX)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "main1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents LBX As System.Windows.Forms.Label
    Friend WithEvents LBY As System.Windows.Forms.Label
    Friend WithEvents LBZ As System.Windows.Forms.Label
    Friend WithEvents Trymsg As System.Windows.Forms.Label
    Friend WithEvents Tstmsg As System.Windows.Forms.Label
    Friend WithEvents LBC As System.Windows.Forms.Label
    Friend WithEvents DispTM As System.Windows.Forms.Timer
    Friend WithEvents LBXF As System.Windows.Forms.Label

End Class
