<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class set_fx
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
        Me.LIST1 = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'LIST1
        '
        Me.LIST1.FormattingEnabled = True
        Me.LIST1.ItemHeight = 12
        Me.LIST1.Location = New System.Drawing.Point(0, 0)
        Me.LIST1.Name = "LIST1"
        Me.LIST1.Size = New System.Drawing.Size(341, 388)
        Me.LIST1.TabIndex = 0
        '
        'set_fx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 389)
        Me.Controls.Add(Me.LIST1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "set_fx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "読込結果"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LIST1 As System.Windows.Forms.ListBox
End Class
