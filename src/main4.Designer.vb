<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main4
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Tstmsg = New System.Windows.Forms.Label()
        Me.Trymsg = New System.Windows.Forms.Label()
        Me.LBZ = New System.Windows.Forms.Label()
        Me.LBY = New System.Windows.Forms.Label()
        Me.ST_HYO = New System.Windows.Forms.Label()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.LBR55 = New System.Windows.Forms.Label()
        Me.LBDummy = New System.Windows.Forms.Label()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        Me.PIC5 = New System.Windows.Forms.PictureBox()
        Me.PIC4 = New System.Windows.Forms.PictureBox()
        Me.PIC9 = New System.Windows.Forms.PictureBox()
        Me.PIC8 = New System.Windows.Forms.PictureBox()
        Me.PIC7 = New System.Windows.Forms.PictureBox()
        Me.PIC6 = New System.Windows.Forms.PictureBox()
        Me.PIC13 = New System.Windows.Forms.PictureBox()
        Me.PIC12 = New System.Windows.Forms.PictureBox()
        Me.PIC11 = New System.Windows.Forms.PictureBox()
        Me.PIC10 = New System.Windows.Forms.PictureBox()
        Me.PIC16 = New System.Windows.Forms.PictureBox()
        Me.PIC15 = New System.Windows.Forms.PictureBox()
        Me.PIC14 = New System.Windows.Forms.PictureBox()
        Me.DispTM = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tstmsg
        '
        Me.Tstmsg.AutoSize = True
        Me.Tstmsg.BackColor = System.Drawing.Color.Transparent
        Me.Tstmsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tstmsg.ForeColor = System.Drawing.Color.Red
        Me.Tstmsg.Location = New System.Drawing.Point(226, 160)
        Me.Tstmsg.Name = "Tstmsg"
        Me.Tstmsg.Size = New System.Drawing.Size(108, 12)
        Me.Tstmsg.TabIndex = 15
        Me.Tstmsg.Text = ">> お試しモード <<"
        '
        'Trymsg
        '
        Me.Trymsg.AutoSize = True
        Me.Trymsg.BackColor = System.Drawing.Color.Transparent
        Me.Trymsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Trymsg.ForeColor = System.Drawing.Color.Blue
        Me.Trymsg.Location = New System.Drawing.Point(68, 160)
        Me.Trymsg.Name = "Trymsg"
        Me.Trymsg.Size = New System.Drawing.Size(110, 12)
        Me.Trymsg.TabIndex = 14
        Me.Trymsg.Text = ">> ソフト試用中 <<"
        '
        'LBZ
        '
        Me.LBZ.AutoSize = True
        Me.LBZ.BackColor = System.Drawing.Color.Transparent
        Me.LBZ.Location = New System.Drawing.Point(126, 112)
        Me.LBZ.Name = "LBZ"
        Me.LBZ.Size = New System.Drawing.Size(26, 12)
        Me.LBZ.TabIndex = 13
        Me.LBZ.Text = "LBZ"
        Me.LBZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBY
        '
        Me.LBY.AutoSize = True
        Me.LBY.BackColor = System.Drawing.Color.Transparent
        Me.LBY.Location = New System.Drawing.Point(187, 112)
        Me.LBY.Name = "LBY"
        Me.LBY.Size = New System.Drawing.Size(26, 12)
        Me.LBY.TabIndex = 12
        Me.LBY.Text = "LBY"
        Me.LBY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ST_HYO
        '
        Me.ST_HYO.AutoSize = True
        Me.ST_HYO.BackColor = System.Drawing.Color.Transparent
        Me.ST_HYO.Location = New System.Drawing.Point(12, 21)
        Me.ST_HYO.Name = "ST_HYO"
        Me.ST_HYO.Size = New System.Drawing.Size(46, 12)
        Me.ST_HYO.TabIndex = 16
        Me.ST_HYO.Text = "ST_HYO"
        Me.ST_HYO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC1
        '
        Me.PIC1.Location = New System.Drawing.Point(70, 27)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(120, 61)
        Me.PIC1.TabIndex = 17
        Me.PIC1.TabStop = False
        '
        'LBR55
        '
        Me.LBR55.AutoSize = True
        Me.LBR55.BackColor = System.Drawing.Color.Transparent
        Me.LBR55.Location = New System.Drawing.Point(187, 226)
        Me.LBR55.Name = "LBR55"
        Me.LBR55.Size = New System.Drawing.Size(54, 12)
        Me.LBR55.TabIndex = 18
        Me.LBR55.Text = "再トライ！"
        Me.LBR55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LBR55.Visible = False
        '
        'LBDummy
        '
        Me.LBDummy.BackColor = System.Drawing.Color.Transparent
        Me.LBDummy.Location = New System.Drawing.Point(274, 190)
        Me.LBDummy.Name = "LBDummy"
        Me.LBDummy.Size = New System.Drawing.Size(96, 48)
        Me.LBDummy.TabIndex = 21
        Me.LBDummy.Text = "DUMMY"
        Me.LBDummy.Visible = False
        '
        'PIC2
        '
        Me.PIC2.BackColor = System.Drawing.Color.Transparent
        Me.PIC2.Location = New System.Drawing.Point(228, 27)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(49, 40)
        Me.PIC2.TabIndex = 22
        Me.PIC2.TabStop = False
        '
        'PIC3
        '
        Me.PIC3.BackColor = System.Drawing.Color.Transparent
        Me.PIC3.Location = New System.Drawing.Point(285, 27)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(49, 40)
        Me.PIC3.TabIndex = 23
        Me.PIC3.TabStop = False
        '
        'PIC5
        '
        Me.PIC5.BackColor = System.Drawing.Color.Transparent
        Me.PIC5.Location = New System.Drawing.Point(285, 73)
        Me.PIC5.Name = "PIC5"
        Me.PIC5.Size = New System.Drawing.Size(49, 40)
        Me.PIC5.TabIndex = 25
        Me.PIC5.TabStop = False
        '
        'PIC4
        '
        Me.PIC4.BackColor = System.Drawing.Color.Transparent
        Me.PIC4.Location = New System.Drawing.Point(228, 73)
        Me.PIC4.Name = "PIC4"
        Me.PIC4.Size = New System.Drawing.Size(49, 40)
        Me.PIC4.TabIndex = 24
        Me.PIC4.TabStop = False
        '
        'PIC9
        '
        Me.PIC9.BackColor = System.Drawing.Color.Transparent
        Me.PIC9.Location = New System.Drawing.Point(412, 73)
        Me.PIC9.Name = "PIC9"
        Me.PIC9.Size = New System.Drawing.Size(49, 40)
        Me.PIC9.TabIndex = 29
        Me.PIC9.TabStop = False
        '
        'PIC8
        '
        Me.PIC8.BackColor = System.Drawing.Color.Transparent
        Me.PIC8.Location = New System.Drawing.Point(355, 73)
        Me.PIC8.Name = "PIC8"
        Me.PIC8.Size = New System.Drawing.Size(49, 40)
        Me.PIC8.TabIndex = 28
        Me.PIC8.TabStop = False
        '
        'PIC7
        '
        Me.PIC7.BackColor = System.Drawing.Color.Transparent
        Me.PIC7.Location = New System.Drawing.Point(412, 27)
        Me.PIC7.Name = "PIC7"
        Me.PIC7.Size = New System.Drawing.Size(49, 40)
        Me.PIC7.TabIndex = 27
        Me.PIC7.TabStop = False
        '
        'PIC6
        '
        Me.PIC6.BackColor = System.Drawing.Color.Transparent
        Me.PIC6.Location = New System.Drawing.Point(355, 27)
        Me.PIC6.Name = "PIC6"
        Me.PIC6.Size = New System.Drawing.Size(49, 40)
        Me.PIC6.TabIndex = 26
        Me.PIC6.TabStop = False
        '
        'PIC13
        '
        Me.PIC13.BackColor = System.Drawing.Color.Transparent
        Me.PIC13.Location = New System.Drawing.Point(412, 165)
        Me.PIC13.Name = "PIC13"
        Me.PIC13.Size = New System.Drawing.Size(49, 40)
        Me.PIC13.TabIndex = 33
        Me.PIC13.TabStop = False
        '
        'PIC12
        '
        Me.PIC12.BackColor = System.Drawing.Color.Transparent
        Me.PIC12.Location = New System.Drawing.Point(355, 165)
        Me.PIC12.Name = "PIC12"
        Me.PIC12.Size = New System.Drawing.Size(49, 40)
        Me.PIC12.TabIndex = 32
        Me.PIC12.TabStop = False
        '
        'PIC11
        '
        Me.PIC11.BackColor = System.Drawing.Color.Transparent
        Me.PIC11.Location = New System.Drawing.Point(412, 119)
        Me.PIC11.Name = "PIC11"
        Me.PIC11.Size = New System.Drawing.Size(49, 40)
        Me.PIC11.TabIndex = 31
        Me.PIC11.TabStop = False
        '
        'PIC10
        '
        Me.PIC10.BackColor = System.Drawing.Color.Transparent
        Me.PIC10.Location = New System.Drawing.Point(355, 119)
        Me.PIC10.Name = "PIC10"
        Me.PIC10.Size = New System.Drawing.Size(49, 40)
        Me.PIC10.TabIndex = 30
        Me.PIC10.TabStop = False
        '
        'PIC16
        '
        Me.PIC16.BackColor = System.Drawing.Color.Transparent
        Me.PIC16.Location = New System.Drawing.Point(355, 257)
        Me.PIC16.Name = "PIC16"
        Me.PIC16.Size = New System.Drawing.Size(49, 40)
        Me.PIC16.TabIndex = 36
        Me.PIC16.TabStop = False
        '
        'PIC15
        '
        Me.PIC15.BackColor = System.Drawing.Color.Transparent
        Me.PIC15.Location = New System.Drawing.Point(412, 211)
        Me.PIC15.Name = "PIC15"
        Me.PIC15.Size = New System.Drawing.Size(49, 40)
        Me.PIC15.TabIndex = 35
        Me.PIC15.TabStop = False
        '
        'PIC14
        '
        Me.PIC14.BackColor = System.Drawing.Color.Transparent
        Me.PIC14.Location = New System.Drawing.Point(355, 211)
        Me.PIC14.Name = "PIC14"
        Me.PIC14.Size = New System.Drawing.Size(49, 40)
        Me.PIC14.TabIndex = 34
        Me.PIC14.TabStop = False
        '
        'DispTM
        '
        Me.DispTM.Interval = 1000
        '
        'Timer4
        '
        '
        'Timer3
        '
        '
        'Timer2
        '
        '
        'main4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 336)
        Me.Controls.Add(Me.Tstmsg)
        Me.Controls.Add(Me.Trymsg)
        Me.Controls.Add(Me.PIC16)
        Me.Controls.Add(Me.PIC15)
        Me.Controls.Add(Me.PIC14)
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
        Me.Controls.Add(Me.LBR55)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.ST_HYO)
        Me.Controls.Add(Me.LBZ)
        Me.Controls.Add(Me.LBY)
        Me.Controls.Add(Me.LBDummy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "main4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form2"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Tstmsg As System.Windows.Forms.Label
    Friend WithEvents Trymsg As System.Windows.Forms.Label
    Friend WithEvents LBZ As System.Windows.Forms.Label
    Friend WithEvents LBY As System.Windows.Forms.Label
    Friend WithEvents ST_HYO As System.Windows.Forms.Label
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents LBR55 As System.Windows.Forms.Label
    Friend WithEvents LBDummy As System.Windows.Forms.Label
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC3 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC5 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC4 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC9 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC8 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC7 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC6 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC13 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC12 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC11 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC10 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC16 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC15 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC14 As System.Windows.Forms.PictureBox
    Friend WithEvents DispTM As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
