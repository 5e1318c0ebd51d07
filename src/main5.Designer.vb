<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main5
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
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LBR55 = New System.Windows.Forms.Label()
        Me.LBA1 = New System.Windows.Forms.Label()
        Me.LBA2 = New System.Windows.Forms.Label()
        Me.LBA3 = New System.Windows.Forms.Label()
        Me.LBA4 = New System.Windows.Forms.Label()
        Me.LBA5 = New System.Windows.Forms.Label()
        Me.LBA6 = New System.Windows.Forms.Label()
        Me.LBA7 = New System.Windows.Forms.Label()
        Me.LBA8 = New System.Windows.Forms.Label()
        Me.LBA9 = New System.Windows.Forms.Label()
        Me.LBA10 = New System.Windows.Forms.Label()
        Me.LBA11 = New System.Windows.Forms.Label()
        Me.LBA12 = New System.Windows.Forms.Label()
        Me.LBA13 = New System.Windows.Forms.Label()
        Me.LBA14 = New System.Windows.Forms.Label()
        Me.LBA15 = New System.Windows.Forms.Label()
        Me.LBA16 = New System.Windows.Forms.Label()
        Me.LBB1 = New System.Windows.Forms.Label()
        Me.LBB2 = New System.Windows.Forms.Label()
        Me.LBB3 = New System.Windows.Forms.Label()
        Me.LBB4 = New System.Windows.Forms.Label()
        Me.LBB5 = New System.Windows.Forms.Label()
        Me.LBB6 = New System.Windows.Forms.Label()
        Me.LBB7 = New System.Windows.Forms.Label()
        Me.LBB8 = New System.Windows.Forms.Label()
        Me.LBB9 = New System.Windows.Forms.Label()
        Me.LBB10 = New System.Windows.Forms.Label()
        Me.LBB11 = New System.Windows.Forms.Label()
        Me.LBB12 = New System.Windows.Forms.Label()
        Me.LBB13 = New System.Windows.Forms.Label()
        Me.LBB14 = New System.Windows.Forms.Label()
        Me.LBB15 = New System.Windows.Forms.Label()
        Me.LBB16 = New System.Windows.Forms.Label()
        Me.DispTM = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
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
        'LB1
        '
        Me.LB1.BackColor = System.Drawing.Color.Transparent
        Me.LB1.Location = New System.Drawing.Point(20, 40)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(300, 30)
        Me.LB1.TabIndex = 17
        Me.LB1.Text = "LB1"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB2
        '
        Me.LB2.BackColor = System.Drawing.Color.Transparent
        Me.LB2.Location = New System.Drawing.Point(20, 76)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(300, 30)
        Me.LB2.TabIndex = 19
        Me.LB2.Text = "LB2"
        Me.LB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'LBA1
        '
        Me.LBA1.BackColor = System.Drawing.Color.Transparent
        Me.LBA1.Location = New System.Drawing.Point(340, 27)
        Me.LBA1.Name = "LBA1"
        Me.LBA1.Size = New System.Drawing.Size(56, 22)
        Me.LBA1.TabIndex = 22
        Me.LBA1.Text = "LBA1"
        Me.LBA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA1.Visible = False
        '
        'LBA2
        '
        Me.LBA2.BackColor = System.Drawing.Color.Transparent
        Me.LBA2.Location = New System.Drawing.Point(402, 27)
        Me.LBA2.Name = "LBA2"
        Me.LBA2.Size = New System.Drawing.Size(56, 22)
        Me.LBA2.TabIndex = 23
        Me.LBA2.Text = "LBA2"
        Me.LBA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA2.Visible = False
        '
        'LBA3
        '
        Me.LBA3.BackColor = System.Drawing.Color.Transparent
        Me.LBA3.Location = New System.Drawing.Point(464, 27)
        Me.LBA3.Name = "LBA3"
        Me.LBA3.Size = New System.Drawing.Size(56, 22)
        Me.LBA3.TabIndex = 24
        Me.LBA3.Text = "LBA3"
        Me.LBA3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA3.Visible = False
        '
        'LBA4
        '
        Me.LBA4.BackColor = System.Drawing.Color.Transparent
        Me.LBA4.Location = New System.Drawing.Point(526, 27)
        Me.LBA4.Name = "LBA4"
        Me.LBA4.Size = New System.Drawing.Size(56, 22)
        Me.LBA4.TabIndex = 25
        Me.LBA4.Text = "LBA4"
        Me.LBA4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA4.Visible = False
        '
        'LBA5
        '
        Me.LBA5.BackColor = System.Drawing.Color.Transparent
        Me.LBA5.Location = New System.Drawing.Point(340, 87)
        Me.LBA5.Name = "LBA5"
        Me.LBA5.Size = New System.Drawing.Size(56, 22)
        Me.LBA5.TabIndex = 26
        Me.LBA5.Text = "LBA5"
        Me.LBA5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA5.Visible = False
        '
        'LBA6
        '
        Me.LBA6.BackColor = System.Drawing.Color.Transparent
        Me.LBA6.Location = New System.Drawing.Point(402, 87)
        Me.LBA6.Name = "LBA6"
        Me.LBA6.Size = New System.Drawing.Size(56, 22)
        Me.LBA6.TabIndex = 27
        Me.LBA6.Text = "LBA6"
        Me.LBA6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA6.Visible = False
        '
        'LBA7
        '
        Me.LBA7.BackColor = System.Drawing.Color.Transparent
        Me.LBA7.Location = New System.Drawing.Point(464, 87)
        Me.LBA7.Name = "LBA7"
        Me.LBA7.Size = New System.Drawing.Size(56, 22)
        Me.LBA7.TabIndex = 28
        Me.LBA7.Text = "LBA7"
        Me.LBA7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA7.Visible = False
        '
        'LBA8
        '
        Me.LBA8.BackColor = System.Drawing.Color.Transparent
        Me.LBA8.Location = New System.Drawing.Point(526, 87)
        Me.LBA8.Name = "LBA8"
        Me.LBA8.Size = New System.Drawing.Size(56, 22)
        Me.LBA8.TabIndex = 29
        Me.LBA8.Text = "LBA8"
        Me.LBA8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA8.Visible = False
        '
        'LBA9
        '
        Me.LBA9.BackColor = System.Drawing.Color.Transparent
        Me.LBA9.Location = New System.Drawing.Point(340, 147)
        Me.LBA9.Name = "LBA9"
        Me.LBA9.Size = New System.Drawing.Size(56, 22)
        Me.LBA9.TabIndex = 30
        Me.LBA9.Text = "LBA9"
        Me.LBA9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA9.Visible = False
        '
        'LBA10
        '
        Me.LBA10.BackColor = System.Drawing.Color.Transparent
        Me.LBA10.Location = New System.Drawing.Point(402, 147)
        Me.LBA10.Name = "LBA10"
        Me.LBA10.Size = New System.Drawing.Size(56, 22)
        Me.LBA10.TabIndex = 31
        Me.LBA10.Text = "LBA10"
        Me.LBA10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA10.Visible = False
        '
        'LBA11
        '
        Me.LBA11.BackColor = System.Drawing.Color.Transparent
        Me.LBA11.Location = New System.Drawing.Point(464, 147)
        Me.LBA11.Name = "LBA11"
        Me.LBA11.Size = New System.Drawing.Size(56, 22)
        Me.LBA11.TabIndex = 32
        Me.LBA11.Text = "LBA11"
        Me.LBA11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA11.Visible = False
        '
        'LBA12
        '
        Me.LBA12.BackColor = System.Drawing.Color.Transparent
        Me.LBA12.Location = New System.Drawing.Point(526, 147)
        Me.LBA12.Name = "LBA12"
        Me.LBA12.Size = New System.Drawing.Size(56, 22)
        Me.LBA12.TabIndex = 33
        Me.LBA12.Text = "LBA12"
        Me.LBA12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA12.Visible = False
        '
        'LBA13
        '
        Me.LBA13.BackColor = System.Drawing.Color.Transparent
        Me.LBA13.Location = New System.Drawing.Point(340, 207)
        Me.LBA13.Name = "LBA13"
        Me.LBA13.Size = New System.Drawing.Size(56, 22)
        Me.LBA13.TabIndex = 34
        Me.LBA13.Text = "LBA13"
        Me.LBA13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA13.Visible = False
        '
        'LBA14
        '
        Me.LBA14.BackColor = System.Drawing.Color.Transparent
        Me.LBA14.Location = New System.Drawing.Point(402, 207)
        Me.LBA14.Name = "LBA14"
        Me.LBA14.Size = New System.Drawing.Size(56, 22)
        Me.LBA14.TabIndex = 35
        Me.LBA14.Text = "LBA14"
        Me.LBA14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA14.Visible = False
        '
        'LBA15
        '
        Me.LBA15.BackColor = System.Drawing.Color.Transparent
        Me.LBA15.Location = New System.Drawing.Point(464, 207)
        Me.LBA15.Name = "LBA15"
        Me.LBA15.Size = New System.Drawing.Size(56, 22)
        Me.LBA15.TabIndex = 36
        Me.LBA15.Text = "LBA15"
        Me.LBA15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA15.Visible = False
        '
        'LBA16
        '
        Me.LBA16.BackColor = System.Drawing.Color.Transparent
        Me.LBA16.Location = New System.Drawing.Point(526, 207)
        Me.LBA16.Name = "LBA16"
        Me.LBA16.Size = New System.Drawing.Size(56, 22)
        Me.LBA16.TabIndex = 37
        Me.LBA16.Text = "LBA16"
        Me.LBA16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBA16.Visible = False
        '
        'LBB1
        '
        Me.LBB1.BackColor = System.Drawing.Color.Transparent
        Me.LBB1.Location = New System.Drawing.Point(340, 51)
        Me.LBB1.Name = "LBB1"
        Me.LBB1.Size = New System.Drawing.Size(56, 22)
        Me.LBB1.TabIndex = 38
        Me.LBB1.Text = "LBB1"
        Me.LBB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB1.Visible = False
        '
        'LBB2
        '
        Me.LBB2.BackColor = System.Drawing.Color.Transparent
        Me.LBB2.Location = New System.Drawing.Point(402, 51)
        Me.LBB2.Name = "LBB2"
        Me.LBB2.Size = New System.Drawing.Size(56, 22)
        Me.LBB2.TabIndex = 39
        Me.LBB2.Text = "LBB2"
        Me.LBB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB2.Visible = False
        '
        'LBB3
        '
        Me.LBB3.BackColor = System.Drawing.Color.Transparent
        Me.LBB3.Location = New System.Drawing.Point(464, 51)
        Me.LBB3.Name = "LBB3"
        Me.LBB3.Size = New System.Drawing.Size(56, 22)
        Me.LBB3.TabIndex = 40
        Me.LBB3.Text = "LBB3"
        Me.LBB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB3.Visible = False
        '
        'LBB4
        '
        Me.LBB4.BackColor = System.Drawing.Color.Transparent
        Me.LBB4.Location = New System.Drawing.Point(526, 51)
        Me.LBB4.Name = "LBB4"
        Me.LBB4.Size = New System.Drawing.Size(56, 22)
        Me.LBB4.TabIndex = 41
        Me.LBB4.Text = "LBB4"
        Me.LBB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB4.Visible = False
        '
        'LBB5
        '
        Me.LBB5.BackColor = System.Drawing.Color.Transparent
        Me.LBB5.Location = New System.Drawing.Point(340, 111)
        Me.LBB5.Name = "LBB5"
        Me.LBB5.Size = New System.Drawing.Size(56, 22)
        Me.LBB5.TabIndex = 42
        Me.LBB5.Text = "LBB5"
        Me.LBB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB5.Visible = False
        '
        'LBB6
        '
        Me.LBB6.BackColor = System.Drawing.Color.Transparent
        Me.LBB6.Location = New System.Drawing.Point(402, 111)
        Me.LBB6.Name = "LBB6"
        Me.LBB6.Size = New System.Drawing.Size(56, 22)
        Me.LBB6.TabIndex = 43
        Me.LBB6.Text = "LBB6"
        Me.LBB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB6.Visible = False
        '
        'LBB7
        '
        Me.LBB7.BackColor = System.Drawing.Color.Transparent
        Me.LBB7.Location = New System.Drawing.Point(464, 111)
        Me.LBB7.Name = "LBB7"
        Me.LBB7.Size = New System.Drawing.Size(56, 22)
        Me.LBB7.TabIndex = 44
        Me.LBB7.Text = "LBB7"
        Me.LBB7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB7.Visible = False
        '
        'LBB8
        '
        Me.LBB8.BackColor = System.Drawing.Color.Transparent
        Me.LBB8.Location = New System.Drawing.Point(526, 111)
        Me.LBB8.Name = "LBB8"
        Me.LBB8.Size = New System.Drawing.Size(56, 22)
        Me.LBB8.TabIndex = 45
        Me.LBB8.Text = "LBB8"
        Me.LBB8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB8.Visible = False
        '
        'LBB9
        '
        Me.LBB9.BackColor = System.Drawing.Color.Transparent
        Me.LBB9.Location = New System.Drawing.Point(340, 171)
        Me.LBB9.Name = "LBB9"
        Me.LBB9.Size = New System.Drawing.Size(56, 22)
        Me.LBB9.TabIndex = 46
        Me.LBB9.Text = "LBB9"
        Me.LBB9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB9.Visible = False
        '
        'LBB10
        '
        Me.LBB10.BackColor = System.Drawing.Color.Transparent
        Me.LBB10.Location = New System.Drawing.Point(402, 171)
        Me.LBB10.Name = "LBB10"
        Me.LBB10.Size = New System.Drawing.Size(56, 22)
        Me.LBB10.TabIndex = 47
        Me.LBB10.Text = "LBB10"
        Me.LBB10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB10.Visible = False
        '
        'LBB11
        '
        Me.LBB11.BackColor = System.Drawing.Color.Transparent
        Me.LBB11.Location = New System.Drawing.Point(464, 171)
        Me.LBB11.Name = "LBB11"
        Me.LBB11.Size = New System.Drawing.Size(56, 22)
        Me.LBB11.TabIndex = 48
        Me.LBB11.Text = "LBB11"
        Me.LBB11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB11.Visible = False
        '
        'LBB12
        '
        Me.LBB12.BackColor = System.Drawing.Color.Transparent
        Me.LBB12.Location = New System.Drawing.Point(526, 171)
        Me.LBB12.Name = "LBB12"
        Me.LBB12.Size = New System.Drawing.Size(56, 22)
        Me.LBB12.TabIndex = 49
        Me.LBB12.Text = "LBB12"
        Me.LBB12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB12.Visible = False
        '
        'LBB13
        '
        Me.LBB13.BackColor = System.Drawing.Color.Transparent
        Me.LBB13.Location = New System.Drawing.Point(340, 231)
        Me.LBB13.Name = "LBB13"
        Me.LBB13.Size = New System.Drawing.Size(56, 22)
        Me.LBB13.TabIndex = 50
        Me.LBB13.Text = "LBB13"
        Me.LBB13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB13.Visible = False
        '
        'LBB14
        '
        Me.LBB14.BackColor = System.Drawing.Color.Transparent
        Me.LBB14.Location = New System.Drawing.Point(402, 231)
        Me.LBB14.Name = "LBB14"
        Me.LBB14.Size = New System.Drawing.Size(56, 22)
        Me.LBB14.TabIndex = 51
        Me.LBB14.Text = "LBB14"
        Me.LBB14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB14.Visible = False
        '
        'LBB15
        '
        Me.LBB15.BackColor = System.Drawing.Color.Transparent
        Me.LBB15.Location = New System.Drawing.Point(464, 231)
        Me.LBB15.Name = "LBB15"
        Me.LBB15.Size = New System.Drawing.Size(56, 22)
        Me.LBB15.TabIndex = 52
        Me.LBB15.Text = "LBB15"
        Me.LBB15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB15.Visible = False
        '
        'LBB16
        '
        Me.LBB16.BackColor = System.Drawing.Color.Transparent
        Me.LBB16.Location = New System.Drawing.Point(526, 231)
        Me.LBB16.Name = "LBB16"
        Me.LBB16.Size = New System.Drawing.Size(56, 22)
        Me.LBB16.TabIndex = 53
        Me.LBB16.Text = "LBB16"
        Me.LBB16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBB16.Visible = False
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
        'main5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 336)
        Me.Controls.Add(Me.Tstmsg)
        Me.Controls.Add(Me.Trymsg)
        Me.Controls.Add(Me.LBB16)
        Me.Controls.Add(Me.LBB15)
        Me.Controls.Add(Me.LBB14)
        Me.Controls.Add(Me.LBB13)
        Me.Controls.Add(Me.LBB12)
        Me.Controls.Add(Me.LBB11)
        Me.Controls.Add(Me.LBB10)
        Me.Controls.Add(Me.LBB9)
        Me.Controls.Add(Me.LBB8)
        Me.Controls.Add(Me.LBB7)
        Me.Controls.Add(Me.LBB6)
        Me.Controls.Add(Me.LBB5)
        Me.Controls.Add(Me.LBB4)
        Me.Controls.Add(Me.LBB3)
        Me.Controls.Add(Me.LBB2)
        Me.Controls.Add(Me.LBB1)
        Me.Controls.Add(Me.LBA16)
        Me.Controls.Add(Me.LBA15)
        Me.Controls.Add(Me.LBA14)
        Me.Controls.Add(Me.LBA13)
        Me.Controls.Add(Me.LBA12)
        Me.Controls.Add(Me.LBA11)
        Me.Controls.Add(Me.LBA10)
        Me.Controls.Add(Me.LBA9)
        Me.Controls.Add(Me.LBA8)
        Me.Controls.Add(Me.LBA7)
        Me.Controls.Add(Me.LBA6)
        Me.Controls.Add(Me.LBA5)
        Me.Controls.Add(Me.LBA4)
        Me.Controls.Add(Me.LBA3)
        Me.Controls.Add(Me.LBA2)
        Me.Controls.Add(Me.LBA1)
        Me.Controls.Add(Me.LBR55)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.ST_HYO)
        Me.Controls.Add(Me.LBZ)
        Me.Controls.Add(Me.LBY)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "main5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form5"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Tstmsg As System.Windows.Forms.Label
    Friend WithEvents Trymsg As System.Windows.Forms.Label
    Friend WithEvents LBZ As System.Windows.Forms.Label
    Friend WithEvents LBY As System.Windows.Forms.Label
    Friend WithEvents ST_HYO As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LBR55 As System.Windows.Forms.Label
    Friend WithEvents LBA1 As System.Windows.Forms.Label
    Friend WithEvents LBA2 As System.Windows.Forms.Label
    Friend WithEvents LBA3 As System.Windows.Forms.Label
    Friend WithEvents LBA4 As System.Windows.Forms.Label
    Friend WithEvents LBA5 As System.Windows.Forms.Label
    Friend WithEvents LBA6 As System.Windows.Forms.Label
    Friend WithEvents LBA7 As System.Windows.Forms.Label
    Friend WithEvents LBA8 As System.Windows.Forms.Label
    Friend WithEvents LBA9 As System.Windows.Forms.Label
    Friend WithEvents LBA10 As System.Windows.Forms.Label
    Friend WithEvents LBA11 As System.Windows.Forms.Label
    Friend WithEvents LBA12 As System.Windows.Forms.Label
    Friend WithEvents LBA13 As System.Windows.Forms.Label
    Friend WithEvents LBA14 As System.Windows.Forms.Label
    Friend WithEvents LBA15 As System.Windows.Forms.Label
    Friend WithEvents LBA16 As System.Windows.Forms.Label
    Friend WithEvents LBB1 As System.Windows.Forms.Label
    Friend WithEvents LBB2 As System.Windows.Forms.Label
    Friend WithEvents LBB3 As System.Windows.Forms.Label
    Friend WithEvents LBB4 As System.Windows.Forms.Label
    Friend WithEvents LBB5 As System.Windows.Forms.Label
    Friend WithEvents LBB6 As System.Windows.Forms.Label
    Friend WithEvents LBB7 As System.Windows.Forms.Label
    Friend WithEvents LBB8 As System.Windows.Forms.Label
    Friend WithEvents LBB9 As System.Windows.Forms.Label
    Friend WithEvents LBB10 As System.Windows.Forms.Label
    Friend WithEvents LBB11 As System.Windows.Forms.Label
    Friend WithEvents LBB12 As System.Windows.Forms.Label
    Friend WithEvents LBB13 As System.Windows.Forms.Label
    Friend WithEvents LBB14 As System.Windows.Forms.Label
    Friend WithEvents LBB15 As System.Windows.Forms.Label
    Friend WithEvents LBB16 As System.Windows.Forms.Label
    Friend WithEvents DispTM As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
