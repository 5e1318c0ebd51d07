<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bin_out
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.TXT1 = New System.Windows.Forms.TextBox
        Me.CmdOut = New System.Windows.Forms.Button
        Me.CmdSer = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdGo = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ＣＳＶファイル"
        '
        'TXT1
        '
        Me.TXT1.BackColor = System.Drawing.SystemColors.Window
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(125, 20)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(564, 22)
        Me.TXT1.TabIndex = 1
        Me.TXT1.TabStop = False
        '
        'CmdOut
        '
        Me.CmdOut.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdOut.Location = New System.Drawing.Point(714, 60)
        Me.CmdOut.Name = "CmdOut"
        Me.CmdOut.Size = New System.Drawing.Size(88, 25)
        Me.CmdOut.TabIndex = 6
        Me.CmdOut.Text = "出力(&Ｐ)"
        Me.ToolTip1.SetToolTip(Me.CmdOut, "CSVファイルに出力します。")
        Me.CmdOut.UseVisualStyleBackColor = True
        '
        'CmdSer
        '
        Me.CmdSer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdSer.Location = New System.Drawing.Point(714, 19)
        Me.CmdSer.Name = "CmdSer"
        Me.CmdSer.Size = New System.Drawing.Size(88, 25)
        Me.CmdSer.TabIndex = 5
        Me.CmdSer.Text = "参照(&A)"
        Me.ToolTip1.SetToolTip(Me.CmdSer, "フォルダの参照とファイル名を設定します。")
        Me.CmdSer.UseVisualStyleBackColor = True
        '
        'CmdGo
        '
        Me.CmdGo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdGo.Location = New System.Drawing.Point(15, 60)
        Me.CmdGo.Name = "CmdGo"
        Me.CmdGo.Size = New System.Drawing.Size(88, 25)
        Me.CmdGo.TabIndex = 7
        Me.CmdGo.Text = "開く(&O)"
        Me.ToolTip1.SetToolTip(Me.CmdGo, "CSVファイルに出力します。")
        Me.CmdGo.UseVisualStyleBackColor = True
        '
        'bin_out
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 98)
        Me.Controls.Add(Me.CmdGo)
        Me.Controls.Add(Me.CmdOut)
        Me.Controls.Add(Me.CmdSer)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "bin_out"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ログ出力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdOut As System.Windows.Forms.Button
    Friend WithEvents CmdSer As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CmdGo As System.Windows.Forms.Button
End Class
