<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main2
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
        Me.LBX = New System.Windows.Forms.Label()
        Me.LBC = New System.Windows.Forms.Label()
        Me.LBR55 = New System.Windows.Forms.Label()
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.LBN3 = New System.Windows.Forms.Label()
        Me.LBN4 = New System.Windows.Forms.Label()
        Me.LBN5 = New System.Windows.Forms.Label()
        Me.LBN6 = New System.Windows.Forms.Label()
        Me.LBN7 = New System.Windows.Forms.Label()
        Me.LBN8 = New System.Windows.Forms.Label()
        Me.LBN9 = New System.Windows.Forms.Label()
        Me.LBN10 = New System.Windows.Forms.Label()
        Me.LBN11 = New System.Windows.Forms.Label()
        Me.LBN12 = New System.Windows.Forms.Label()
        Me.LBN13 = New System.Windows.Forms.Label()
        Me.LBN14 = New System.Windows.Forms.Label()
        Me.LBN15 = New System.Windows.Forms.Label()
        Me.LBN16 = New System.Windows.Forms.Label()
        Me.LBN17 = New System.Windows.Forms.Label()
        Me.LBN18 = New System.Windows.Forms.Label()
        Me.LBN19 = New System.Windows.Forms.Label()
        Me.LBN20 = New System.Windows.Forms.Label()
        Me.LBN21 = New System.Windows.Forms.Label()
        Me.LBN22 = New System.Windows.Forms.Label()
        Me.LBN23 = New System.Windows.Forms.Label()
        Me.LBN24 = New System.Windows.Forms.Label()
        Me.LBN25 = New System.Windows.Forms.Label()
        Me.LBN26 = New System.Windows.Forms.Label()
        Me.LBN27 = New System.Windows.Forms.Label()
        Me.LBN28 = New System.Windows.Forms.Label()
        Me.LBN29 = New System.Windows.Forms.Label()
        Me.LBN30 = New System.Windows.Forms.Label()
        Me.LBN31 = New System.Windows.Forms.Label()
        Me.LBN32 = New System.Windows.Forms.Label()
        Me.LBN33 = New System.Windows.Forms.Label()
        Me.LBN34 = New System.Windows.Forms.Label()
        Me.LBN35 = New System.Windows.Forms.Label()
        Me.LBN36 = New System.Windows.Forms.Label()
        Me.LBN37 = New System.Windows.Forms.Label()
        Me.LBN38 = New System.Windows.Forms.Label()
        Me.LBN39 = New System.Windows.Forms.Label()
        Me.LBN40 = New System.Windows.Forms.Label()
        Me.LBN41 = New System.Windows.Forms.Label()
        Me.LBN42 = New System.Windows.Forms.Label()
        Me.LBN43 = New System.Windows.Forms.Label()
        Me.LBN44 = New System.Windows.Forms.Label()
        Me.LBN45 = New System.Windows.Forms.Label()
        Me.LBN46 = New System.Windows.Forms.Label()
        Me.LBN47 = New System.Windows.Forms.Label()
        Me.LBN48 = New System.Windows.Forms.Label()
        Me.LBN49 = New System.Windows.Forms.Label()
        Me.LBN50 = New System.Windows.Forms.Label()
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
        'LBX
        '
        Me.LBX.BackColor = System.Drawing.Color.Transparent
        Me.LBX.Location = New System.Drawing.Point(70, 27)
        Me.LBX.Name = "LBX"
        Me.LBX.Size = New System.Drawing.Size(120, 61)
        Me.LBX.TabIndex = 17
        Me.LBX.Text = "LBX"
        Me.LBX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBX.UseCompatibleTextRendering = True
        '
        'LBC
        '
        Me.LBC.AutoSize = True
        Me.LBC.Location = New System.Drawing.Point(70, 112)
        Me.LBC.Name = "LBC"
        Me.LBC.Size = New System.Drawing.Size(27, 12)
        Me.LBC.TabIndex = 19
        Me.LBC.Text = "LBC"
        Me.LBC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC.Visible = False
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
        'LBN1
        '
        Me.LBN1.BackColor = System.Drawing.Color.Transparent
        Me.LBN1.Location = New System.Drawing.Point(228, 27)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.Size = New System.Drawing.Size(34, 26)
        Me.LBN1.TabIndex = 20
        Me.LBN1.Text = "LBN1"
        Me.LBN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN1.UseCompatibleTextRendering = True
        Me.LBN1.Visible = False
        '
        'LBN2
        '
        Me.LBN2.BackColor = System.Drawing.Color.Transparent
        Me.LBN2.Location = New System.Drawing.Point(264, 27)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.Size = New System.Drawing.Size(34, 26)
        Me.LBN2.TabIndex = 21
        Me.LBN2.Text = "LBN2"
        Me.LBN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN2.UseCompatibleTextRendering = True
        Me.LBN2.Visible = False
        '
        'LBN3
        '
        Me.LBN3.BackColor = System.Drawing.Color.Transparent
        Me.LBN3.Location = New System.Drawing.Point(300, 27)
        Me.LBN3.Name = "LBN3"
        Me.LBN3.Size = New System.Drawing.Size(34, 26)
        Me.LBN3.TabIndex = 22
        Me.LBN3.Text = "LBN3"
        Me.LBN3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN3.UseCompatibleTextRendering = True
        Me.LBN3.Visible = False
        '
        'LBN4
        '
        Me.LBN4.BackColor = System.Drawing.Color.Transparent
        Me.LBN4.Location = New System.Drawing.Point(336, 27)
        Me.LBN4.Name = "LBN4"
        Me.LBN4.Size = New System.Drawing.Size(34, 26)
        Me.LBN4.TabIndex = 23
        Me.LBN4.Text = "LBN4"
        Me.LBN4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN4.UseCompatibleTextRendering = True
        Me.LBN4.Visible = False
        '
        'LBN5
        '
        Me.LBN5.BackColor = System.Drawing.Color.Transparent
        Me.LBN5.Location = New System.Drawing.Point(372, 27)
        Me.LBN5.Name = "LBN5"
        Me.LBN5.Size = New System.Drawing.Size(34, 26)
        Me.LBN5.TabIndex = 24
        Me.LBN5.Text = "LBN5"
        Me.LBN5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN5.UseCompatibleTextRendering = True
        Me.LBN5.Visible = False
        '
        'LBN6
        '
        Me.LBN6.BackColor = System.Drawing.Color.Transparent
        Me.LBN6.Location = New System.Drawing.Point(408, 27)
        Me.LBN6.Name = "LBN6"
        Me.LBN6.Size = New System.Drawing.Size(34, 26)
        Me.LBN6.TabIndex = 25
        Me.LBN6.Text = "LBN6"
        Me.LBN6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN6.UseCompatibleTextRendering = True
        Me.LBN6.Visible = False
        '
        'LBN7
        '
        Me.LBN7.BackColor = System.Drawing.Color.Transparent
        Me.LBN7.Location = New System.Drawing.Point(444, 27)
        Me.LBN7.Name = "LBN7"
        Me.LBN7.Size = New System.Drawing.Size(34, 26)
        Me.LBN7.TabIndex = 26
        Me.LBN7.Text = "LBN7"
        Me.LBN7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN7.UseCompatibleTextRendering = True
        Me.LBN7.Visible = False
        '
        'LBN8
        '
        Me.LBN8.BackColor = System.Drawing.Color.Transparent
        Me.LBN8.Location = New System.Drawing.Point(480, 27)
        Me.LBN8.Name = "LBN8"
        Me.LBN8.Size = New System.Drawing.Size(34, 26)
        Me.LBN8.TabIndex = 27
        Me.LBN8.Text = "LBN8"
        Me.LBN8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN8.UseCompatibleTextRendering = True
        Me.LBN8.Visible = False
        '
        'LBN9
        '
        Me.LBN9.BackColor = System.Drawing.Color.Transparent
        Me.LBN9.Location = New System.Drawing.Point(516, 27)
        Me.LBN9.Name = "LBN9"
        Me.LBN9.Size = New System.Drawing.Size(34, 26)
        Me.LBN9.TabIndex = 28
        Me.LBN9.Text = "LBN9"
        Me.LBN9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN9.UseCompatibleTextRendering = True
        Me.LBN9.Visible = False
        '
        'LBN10
        '
        Me.LBN10.BackColor = System.Drawing.Color.Transparent
        Me.LBN10.Location = New System.Drawing.Point(552, 27)
        Me.LBN10.Name = "LBN10"
        Me.LBN10.Size = New System.Drawing.Size(34, 26)
        Me.LBN10.TabIndex = 29
        Me.LBN10.Text = "LBN10"
        Me.LBN10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN10.UseCompatibleTextRendering = True
        Me.LBN10.Visible = False
        '
        'LBN11
        '
        Me.LBN11.BackColor = System.Drawing.Color.Transparent
        Me.LBN11.Location = New System.Drawing.Point(228, 57)
        Me.LBN11.Name = "LBN11"
        Me.LBN11.Size = New System.Drawing.Size(34, 26)
        Me.LBN11.TabIndex = 30
        Me.LBN11.Text = "LBN11"
        Me.LBN11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN11.UseCompatibleTextRendering = True
        Me.LBN11.Visible = False
        '
        'LBN12
        '
        Me.LBN12.BackColor = System.Drawing.Color.Transparent
        Me.LBN12.Location = New System.Drawing.Point(264, 57)
        Me.LBN12.Name = "LBN12"
        Me.LBN12.Size = New System.Drawing.Size(34, 26)
        Me.LBN12.TabIndex = 31
        Me.LBN12.Text = "LBN12"
        Me.LBN12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN12.UseCompatibleTextRendering = True
        Me.LBN12.Visible = False
        '
        'LBN13
        '
        Me.LBN13.BackColor = System.Drawing.Color.Transparent
        Me.LBN13.Location = New System.Drawing.Point(300, 57)
        Me.LBN13.Name = "LBN13"
        Me.LBN13.Size = New System.Drawing.Size(34, 26)
        Me.LBN13.TabIndex = 32
        Me.LBN13.Text = "LBN13"
        Me.LBN13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN13.UseCompatibleTextRendering = True
        Me.LBN13.Visible = False
        '
        'LBN14
        '
        Me.LBN14.BackColor = System.Drawing.Color.Transparent
        Me.LBN14.Location = New System.Drawing.Point(336, 57)
        Me.LBN14.Name = "LBN14"
        Me.LBN14.Size = New System.Drawing.Size(34, 26)
        Me.LBN14.TabIndex = 33
        Me.LBN14.Text = "LBN14"
        Me.LBN14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN14.UseCompatibleTextRendering = True
        Me.LBN14.Visible = False
        '
        'LBN15
        '
        Me.LBN15.BackColor = System.Drawing.Color.Transparent
        Me.LBN15.Location = New System.Drawing.Point(372, 57)
        Me.LBN15.Name = "LBN15"
        Me.LBN15.Size = New System.Drawing.Size(34, 26)
        Me.LBN15.TabIndex = 34
        Me.LBN15.Text = "LBN15"
        Me.LBN15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN15.UseCompatibleTextRendering = True
        Me.LBN15.Visible = False
        '
        'LBN16
        '
        Me.LBN16.BackColor = System.Drawing.Color.Transparent
        Me.LBN16.Location = New System.Drawing.Point(408, 57)
        Me.LBN16.Name = "LBN16"
        Me.LBN16.Size = New System.Drawing.Size(34, 26)
        Me.LBN16.TabIndex = 35
        Me.LBN16.Text = "LBN16"
        Me.LBN16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN16.UseCompatibleTextRendering = True
        Me.LBN16.Visible = False
        '
        'LBN17
        '
        Me.LBN17.BackColor = System.Drawing.Color.Transparent
        Me.LBN17.Location = New System.Drawing.Point(444, 57)
        Me.LBN17.Name = "LBN17"
        Me.LBN17.Size = New System.Drawing.Size(34, 26)
        Me.LBN17.TabIndex = 36
        Me.LBN17.Text = "LBN17"
        Me.LBN17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN17.UseCompatibleTextRendering = True
        Me.LBN17.Visible = False
        '
        'LBN18
        '
        Me.LBN18.BackColor = System.Drawing.Color.Transparent
        Me.LBN18.Location = New System.Drawing.Point(480, 57)
        Me.LBN18.Name = "LBN18"
        Me.LBN18.Size = New System.Drawing.Size(34, 26)
        Me.LBN18.TabIndex = 37
        Me.LBN18.Text = "LBN18"
        Me.LBN18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN18.UseCompatibleTextRendering = True
        Me.LBN18.Visible = False
        '
        'LBN19
        '
        Me.LBN19.BackColor = System.Drawing.Color.Transparent
        Me.LBN19.Location = New System.Drawing.Point(516, 57)
        Me.LBN19.Name = "LBN19"
        Me.LBN19.Size = New System.Drawing.Size(34, 26)
        Me.LBN19.TabIndex = 38
        Me.LBN19.Text = "LBN19"
        Me.LBN19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN19.UseCompatibleTextRendering = True
        Me.LBN19.Visible = False
        '
        'LBN20
        '
        Me.LBN20.BackColor = System.Drawing.Color.Transparent
        Me.LBN20.Location = New System.Drawing.Point(552, 57)
        Me.LBN20.Name = "LBN20"
        Me.LBN20.Size = New System.Drawing.Size(34, 26)
        Me.LBN20.TabIndex = 39
        Me.LBN20.Text = "LBN20"
        Me.LBN20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN20.UseCompatibleTextRendering = True
        Me.LBN20.Visible = False
        '
        'LBN21
        '
        Me.LBN21.BackColor = System.Drawing.Color.Transparent
        Me.LBN21.Location = New System.Drawing.Point(228, 87)
        Me.LBN21.Name = "LBN21"
        Me.LBN21.Size = New System.Drawing.Size(34, 26)
        Me.LBN21.TabIndex = 40
        Me.LBN21.Text = "LBN21"
        Me.LBN21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN21.UseCompatibleTextRendering = True
        Me.LBN21.Visible = False
        '
        'LBN22
        '
        Me.LBN22.BackColor = System.Drawing.Color.Transparent
        Me.LBN22.Location = New System.Drawing.Point(264, 87)
        Me.LBN22.Name = "LBN22"
        Me.LBN22.Size = New System.Drawing.Size(34, 26)
        Me.LBN22.TabIndex = 41
        Me.LBN22.Text = "LBN22"
        Me.LBN22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN22.UseCompatibleTextRendering = True
        Me.LBN22.Visible = False
        '
        'LBN23
        '
        Me.LBN23.BackColor = System.Drawing.Color.Transparent
        Me.LBN23.Location = New System.Drawing.Point(300, 87)
        Me.LBN23.Name = "LBN23"
        Me.LBN23.Size = New System.Drawing.Size(34, 26)
        Me.LBN23.TabIndex = 42
        Me.LBN23.Text = "LBN23"
        Me.LBN23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN23.UseCompatibleTextRendering = True
        Me.LBN23.Visible = False
        '
        'LBN24
        '
        Me.LBN24.BackColor = System.Drawing.Color.Transparent
        Me.LBN24.Location = New System.Drawing.Point(336, 87)
        Me.LBN24.Name = "LBN24"
        Me.LBN24.Size = New System.Drawing.Size(34, 26)
        Me.LBN24.TabIndex = 43
        Me.LBN24.Text = "LBN24"
        Me.LBN24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN24.UseCompatibleTextRendering = True
        Me.LBN24.Visible = False
        '
        'LBN25
        '
        Me.LBN25.BackColor = System.Drawing.Color.Transparent
        Me.LBN25.Location = New System.Drawing.Point(372, 87)
        Me.LBN25.Name = "LBN25"
        Me.LBN25.Size = New System.Drawing.Size(34, 26)
        Me.LBN25.TabIndex = 44
        Me.LBN25.Text = "LBN25"
        Me.LBN25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN25.UseCompatibleTextRendering = True
        Me.LBN25.Visible = False
        '
        'LBN26
        '
        Me.LBN26.BackColor = System.Drawing.Color.Transparent
        Me.LBN26.Location = New System.Drawing.Point(408, 87)
        Me.LBN26.Name = "LBN26"
        Me.LBN26.Size = New System.Drawing.Size(34, 26)
        Me.LBN26.TabIndex = 45
        Me.LBN26.Text = "LBN26"
        Me.LBN26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN26.UseCompatibleTextRendering = True
        Me.LBN26.Visible = False
        '
        'LBN27
        '
        Me.LBN27.BackColor = System.Drawing.Color.Transparent
        Me.LBN27.Location = New System.Drawing.Point(444, 87)
        Me.LBN27.Name = "LBN27"
        Me.LBN27.Size = New System.Drawing.Size(34, 26)
        Me.LBN27.TabIndex = 46
        Me.LBN27.Text = "LBN27"
        Me.LBN27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN27.UseCompatibleTextRendering = True
        Me.LBN27.Visible = False
        '
        'LBN28
        '
        Me.LBN28.BackColor = System.Drawing.Color.Transparent
        Me.LBN28.Location = New System.Drawing.Point(480, 87)
        Me.LBN28.Name = "LBN28"
        Me.LBN28.Size = New System.Drawing.Size(34, 26)
        Me.LBN28.TabIndex = 47
        Me.LBN28.Text = "LBN28"
        Me.LBN28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN28.UseCompatibleTextRendering = True
        Me.LBN28.Visible = False
        '
        'LBN29
        '
        Me.LBN29.BackColor = System.Drawing.Color.Transparent
        Me.LBN29.Location = New System.Drawing.Point(516, 87)
        Me.LBN29.Name = "LBN29"
        Me.LBN29.Size = New System.Drawing.Size(34, 26)
        Me.LBN29.TabIndex = 48
        Me.LBN29.Text = "LBN29"
        Me.LBN29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN29.UseCompatibleTextRendering = True
        Me.LBN29.Visible = False
        '
        'LBN30
        '
        Me.LBN30.BackColor = System.Drawing.Color.Transparent
        Me.LBN30.Location = New System.Drawing.Point(552, 87)
        Me.LBN30.Name = "LBN30"
        Me.LBN30.Size = New System.Drawing.Size(34, 26)
        Me.LBN30.TabIndex = 49
        Me.LBN30.Text = "LBN30"
        Me.LBN30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN30.UseCompatibleTextRendering = True
        Me.LBN30.Visible = False
        '
        'LBN31
        '
        Me.LBN31.BackColor = System.Drawing.Color.Transparent
        Me.LBN31.Location = New System.Drawing.Point(228, 117)
        Me.LBN31.Name = "LBN31"
        Me.LBN31.Size = New System.Drawing.Size(34, 26)
        Me.LBN31.TabIndex = 50
        Me.LBN31.Text = "LBN31"
        Me.LBN31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN31.UseCompatibleTextRendering = True
        Me.LBN31.Visible = False
        '
        'LBN32
        '
        Me.LBN32.BackColor = System.Drawing.Color.Transparent
        Me.LBN32.Location = New System.Drawing.Point(264, 117)
        Me.LBN32.Name = "LBN32"
        Me.LBN32.Size = New System.Drawing.Size(34, 26)
        Me.LBN32.TabIndex = 51
        Me.LBN32.Text = "LBN32"
        Me.LBN32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN32.UseCompatibleTextRendering = True
        Me.LBN32.Visible = False
        '
        'LBN33
        '
        Me.LBN33.BackColor = System.Drawing.Color.Transparent
        Me.LBN33.Location = New System.Drawing.Point(300, 117)
        Me.LBN33.Name = "LBN33"
        Me.LBN33.Size = New System.Drawing.Size(34, 26)
        Me.LBN33.TabIndex = 52
        Me.LBN33.Text = "LBN33"
        Me.LBN33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN33.UseCompatibleTextRendering = True
        Me.LBN33.Visible = False
        '
        'LBN34
        '
        Me.LBN34.BackColor = System.Drawing.Color.Transparent
        Me.LBN34.Location = New System.Drawing.Point(336, 117)
        Me.LBN34.Name = "LBN34"
        Me.LBN34.Size = New System.Drawing.Size(34, 26)
        Me.LBN34.TabIndex = 53
        Me.LBN34.Text = "LBN34"
        Me.LBN34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN34.UseCompatibleTextRendering = True
        Me.LBN34.Visible = False
        '
        'LBN35
        '
        Me.LBN35.BackColor = System.Drawing.Color.Transparent
        Me.LBN35.Location = New System.Drawing.Point(372, 117)
        Me.LBN35.Name = "LBN35"
        Me.LBN35.Size = New System.Drawing.Size(34, 26)
        Me.LBN35.TabIndex = 54
        Me.LBN35.Text = "LBN35"
        Me.LBN35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN35.UseCompatibleTextRendering = True
        Me.LBN35.Visible = False
        '
        'LBN36
        '
        Me.LBN36.BackColor = System.Drawing.Color.Transparent
        Me.LBN36.Location = New System.Drawing.Point(408, 117)
        Me.LBN36.Name = "LBN36"
        Me.LBN36.Size = New System.Drawing.Size(34, 26)
        Me.LBN36.TabIndex = 55
        Me.LBN36.Text = "LBN36"
        Me.LBN36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN36.UseCompatibleTextRendering = True
        Me.LBN36.Visible = False
        '
        'LBN37
        '
        Me.LBN37.BackColor = System.Drawing.Color.Transparent
        Me.LBN37.Location = New System.Drawing.Point(444, 117)
        Me.LBN37.Name = "LBN37"
        Me.LBN37.Size = New System.Drawing.Size(34, 26)
        Me.LBN37.TabIndex = 56
        Me.LBN37.Text = "LBN37"
        Me.LBN37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN37.UseCompatibleTextRendering = True
        Me.LBN37.Visible = False
        '
        'LBN38
        '
        Me.LBN38.BackColor = System.Drawing.Color.Transparent
        Me.LBN38.Location = New System.Drawing.Point(480, 117)
        Me.LBN38.Name = "LBN38"
        Me.LBN38.Size = New System.Drawing.Size(34, 26)
        Me.LBN38.TabIndex = 57
        Me.LBN38.Text = "LBN38"
        Me.LBN38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN38.UseCompatibleTextRendering = True
        Me.LBN38.Visible = False
        '
        'LBN39
        '
        Me.LBN39.BackColor = System.Drawing.Color.Transparent
        Me.LBN39.Location = New System.Drawing.Point(516, 117)
        Me.LBN39.Name = "LBN39"
        Me.LBN39.Size = New System.Drawing.Size(34, 26)
        Me.LBN39.TabIndex = 58
        Me.LBN39.Text = "LBN39"
        Me.LBN39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN39.UseCompatibleTextRendering = True
        Me.LBN39.Visible = False
        '
        'LBN40
        '
        Me.LBN40.BackColor = System.Drawing.Color.Transparent
        Me.LBN40.Location = New System.Drawing.Point(552, 117)
        Me.LBN40.Name = "LBN40"
        Me.LBN40.Size = New System.Drawing.Size(34, 26)
        Me.LBN40.TabIndex = 59
        Me.LBN40.Text = "LBN40"
        Me.LBN40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN40.UseCompatibleTextRendering = True
        Me.LBN40.Visible = False
        '
        'LBN41
        '
        Me.LBN41.BackColor = System.Drawing.Color.Transparent
        Me.LBN41.Location = New System.Drawing.Point(228, 147)
        Me.LBN41.Name = "LBN41"
        Me.LBN41.Size = New System.Drawing.Size(34, 26)
        Me.LBN41.TabIndex = 60
        Me.LBN41.Text = "LBN41"
        Me.LBN41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN41.UseCompatibleTextRendering = True
        Me.LBN41.Visible = False
        '
        'LBN42
        '
        Me.LBN42.BackColor = System.Drawing.Color.Transparent
        Me.LBN42.Location = New System.Drawing.Point(264, 147)
        Me.LBN42.Name = "LBN42"
        Me.LBN42.Size = New System.Drawing.Size(34, 26)
        Me.LBN42.TabIndex = 61
        Me.LBN42.Text = "LBN42"
        Me.LBN42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN42.UseCompatibleTextRendering = True
        Me.LBN42.Visible = False
        '
        'LBN43
        '
        Me.LBN43.BackColor = System.Drawing.Color.Transparent
        Me.LBN43.Location = New System.Drawing.Point(300, 147)
        Me.LBN43.Name = "LBN43"
        Me.LBN43.Size = New System.Drawing.Size(34, 26)
        Me.LBN43.TabIndex = 62
        Me.LBN43.Text = "LBN43"
        Me.LBN43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN43.UseCompatibleTextRendering = True
        Me.LBN43.Visible = False
        '
        'LBN44
        '
        Me.LBN44.BackColor = System.Drawing.Color.Transparent
        Me.LBN44.Location = New System.Drawing.Point(336, 147)
        Me.LBN44.Name = "LBN44"
        Me.LBN44.Size = New System.Drawing.Size(34, 26)
        Me.LBN44.TabIndex = 63
        Me.LBN44.Text = "LBN44"
        Me.LBN44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN44.UseCompatibleTextRendering = True
        Me.LBN44.Visible = False
        '
        'LBN45
        '
        Me.LBN45.BackColor = System.Drawing.Color.Transparent
        Me.LBN45.Location = New System.Drawing.Point(372, 147)
        Me.LBN45.Name = "LBN45"
        Me.LBN45.Size = New System.Drawing.Size(34, 26)
        Me.LBN45.TabIndex = 64
        Me.LBN45.Text = "LBN45"
        Me.LBN45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN45.UseCompatibleTextRendering = True
        Me.LBN45.Visible = False
        '
        'LBN46
        '
        Me.LBN46.BackColor = System.Drawing.Color.Transparent
        Me.LBN46.Location = New System.Drawing.Point(408, 147)
        Me.LBN46.Name = "LBN46"
        Me.LBN46.Size = New System.Drawing.Size(34, 26)
        Me.LBN46.TabIndex = 65
        Me.LBN46.Text = "LBN46"
        Me.LBN46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN46.UseCompatibleTextRendering = True
        Me.LBN46.Visible = False
        '
        'LBN47
        '
        Me.LBN47.BackColor = System.Drawing.Color.Transparent
        Me.LBN47.Location = New System.Drawing.Point(444, 147)
        Me.LBN47.Name = "LBN47"
        Me.LBN47.Size = New System.Drawing.Size(34, 26)
        Me.LBN47.TabIndex = 66
        Me.LBN47.Text = "LBN47"
        Me.LBN47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN47.UseCompatibleTextRendering = True
        Me.LBN47.Visible = False
        '
        'LBN48
        '
        Me.LBN48.BackColor = System.Drawing.Color.Transparent
        Me.LBN48.Location = New System.Drawing.Point(480, 147)
        Me.LBN48.Name = "LBN48"
        Me.LBN48.Size = New System.Drawing.Size(34, 26)
        Me.LBN48.TabIndex = 67
        Me.LBN48.Text = "LBN48"
        Me.LBN48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN48.UseCompatibleTextRendering = True
        Me.LBN48.Visible = False
        '
        'LBN49
        '
        Me.LBN49.BackColor = System.Drawing.Color.Transparent
        Me.LBN49.Location = New System.Drawing.Point(516, 147)
        Me.LBN49.Name = "LBN49"
        Me.LBN49.Size = New System.Drawing.Size(34, 26)
        Me.LBN49.TabIndex = 68
        Me.LBN49.Text = "LBN49"
        Me.LBN49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN49.UseCompatibleTextRendering = True
        Me.LBN49.Visible = False
        '
        'LBN50
        '
        Me.LBN50.BackColor = System.Drawing.Color.Transparent
        Me.LBN50.Location = New System.Drawing.Point(552, 147)
        Me.LBN50.Name = "LBN50"
        Me.LBN50.Size = New System.Drawing.Size(34, 26)
        Me.LBN50.TabIndex = 69
        Me.LBN50.Text = "LBN50"
        Me.LBN50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBN50.UseCompatibleTextRendering = True
        Me.LBN50.Visible = False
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
        'main2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 336)
        Me.Controls.Add(Me.Tstmsg)
        Me.Controls.Add(Me.Trymsg)
        Me.Controls.Add(Me.LBN50)
        Me.Controls.Add(Me.LBN49)
        Me.Controls.Add(Me.LBN48)
        Me.Controls.Add(Me.LBN47)
        Me.Controls.Add(Me.LBN46)
        Me.Controls.Add(Me.LBN45)
        Me.Controls.Add(Me.LBN44)
        Me.Controls.Add(Me.LBN43)
        Me.Controls.Add(Me.LBN42)
        Me.Controls.Add(Me.LBN41)
        Me.Controls.Add(Me.LBN40)
        Me.Controls.Add(Me.LBN39)
        Me.Controls.Add(Me.LBN38)
        Me.Controls.Add(Me.LBN37)
        Me.Controls.Add(Me.LBN36)
        Me.Controls.Add(Me.LBN35)
        Me.Controls.Add(Me.LBN34)
        Me.Controls.Add(Me.LBN33)
        Me.Controls.Add(Me.LBN32)
        Me.Controls.Add(Me.LBN31)
        Me.Controls.Add(Me.LBN30)
        Me.Controls.Add(Me.LBN29)
        Me.Controls.Add(Me.LBN28)
        Me.Controls.Add(Me.LBN27)
        Me.Controls.Add(Me.LBN26)
        Me.Controls.Add(Me.LBN25)
        Me.Controls.Add(Me.LBN24)
        Me.Controls.Add(Me.LBN23)
        Me.Controls.Add(Me.LBN22)
        Me.Controls.Add(Me.LBN21)
        Me.Controls.Add(Me.LBN20)
        Me.Controls.Add(Me.LBN19)
        Me.Controls.Add(Me.LBN18)
        Me.Controls.Add(Me.LBN17)
        Me.Controls.Add(Me.LBN16)
        Me.Controls.Add(Me.LBN15)
        Me.Controls.Add(Me.LBN14)
        Me.Controls.Add(Me.LBN13)
        Me.Controls.Add(Me.LBN12)
        Me.Controls.Add(Me.LBN11)
        Me.Controls.Add(Me.LBN10)
        Me.Controls.Add(Me.LBN9)
        Me.Controls.Add(Me.LBN8)
        Me.Controls.Add(Me.LBN7)
        Me.Controls.Add(Me.LBN6)
        Me.Controls.Add(Me.LBN5)
        Me.Controls.Add(Me.LBN4)
        Me.Controls.Add(Me.LBN3)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.LBR55)
        Me.Controls.Add(Me.LBX)
        Me.Controls.Add(Me.ST_HYO)
        Me.Controls.Add(Me.LBZ)
        Me.Controls.Add(Me.LBY)
        Me.Controls.Add(Me.LBC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "main2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Tstmsg As System.Windows.Forms.Label
    Friend WithEvents Trymsg As System.Windows.Forms.Label
    Friend WithEvents LBZ As System.Windows.Forms.Label
    Friend WithEvents LBY As System.Windows.Forms.Label
    Friend WithEvents ST_HYO As System.Windows.Forms.Label
    Friend WithEvents LBX As System.Windows.Forms.Label
    Friend WithEvents LBC As System.Windows.Forms.Label
    Friend WithEvents LBR55 As System.Windows.Forms.Label
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents LBN2 As System.Windows.Forms.Label
    Friend WithEvents LBN3 As System.Windows.Forms.Label
    Friend WithEvents LBN4 As System.Windows.Forms.Label
    Friend WithEvents LBN5 As System.Windows.Forms.Label
    Friend WithEvents LBN6 As System.Windows.Forms.Label
    Friend WithEvents LBN7 As System.Windows.Forms.Label
    Friend WithEvents LBN8 As System.Windows.Forms.Label
    Friend WithEvents LBN9 As System.Windows.Forms.Label
    Friend WithEvents LBN10 As System.Windows.Forms.Label
    Friend WithEvents LBN11 As System.Windows.Forms.Label
    Friend WithEvents LBN12 As System.Windows.Forms.Label
    Friend WithEvents LBN13 As System.Windows.Forms.Label
    Friend WithEvents LBN14 As System.Windows.Forms.Label
    Friend WithEvents LBN15 As System.Windows.Forms.Label
    Friend WithEvents LBN16 As System.Windows.Forms.Label
    Friend WithEvents LBN17 As System.Windows.Forms.Label
    Friend WithEvents LBN18 As System.Windows.Forms.Label
    Friend WithEvents LBN19 As System.Windows.Forms.Label
    Friend WithEvents LBN20 As System.Windows.Forms.Label
    Friend WithEvents LBN21 As System.Windows.Forms.Label
    Friend WithEvents LBN22 As System.Windows.Forms.Label
    Friend WithEvents LBN23 As System.Windows.Forms.Label
    Friend WithEvents LBN24 As System.Windows.Forms.Label
    Friend WithEvents LBN25 As System.Windows.Forms.Label
    Friend WithEvents LBN26 As System.Windows.Forms.Label
    Friend WithEvents LBN27 As System.Windows.Forms.Label
    Friend WithEvents LBN28 As System.Windows.Forms.Label
    Friend WithEvents LBN29 As System.Windows.Forms.Label
    Friend WithEvents LBN30 As System.Windows.Forms.Label
    Friend WithEvents LBN31 As System.Windows.Forms.Label
    Friend WithEvents LBN32 As System.Windows.Forms.Label
    Friend WithEvents LBN33 As System.Windows.Forms.Label
    Friend WithEvents LBN34 As System.Windows.Forms.Label
    Friend WithEvents LBN35 As System.Windows.Forms.Label
    Friend WithEvents LBN36 As System.Windows.Forms.Label
    Friend WithEvents LBN37 As System.Windows.Forms.Label
    Friend WithEvents LBN38 As System.Windows.Forms.Label
    Friend WithEvents LBN39 As System.Windows.Forms.Label
    Friend WithEvents LBN40 As System.Windows.Forms.Label
    Friend WithEvents LBN41 As System.Windows.Forms.Label
    Friend WithEvents LBN42 As System.Windows.Forms.Label
    Friend WithEvents LBN43 As System.Windows.Forms.Label
    Friend WithEvents LBN44 As System.Windows.Forms.Label
    Friend WithEvents LBN45 As System.Windows.Forms.Label
    Friend WithEvents LBN46 As System.Windows.Forms.Label
    Friend WithEvents LBN47 As System.Windows.Forms.Label
    Friend WithEvents LBN48 As System.Windows.Forms.Label
    Friend WithEvents LBN49 As System.Windows.Forms.Label
    Friend WithEvents LBN50 As System.Windows.Forms.Label
    Friend WithEvents DispTM As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
