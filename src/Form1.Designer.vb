<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button_Config = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button_Config
        '
        Me.Button_Config.Location = New System.Drawing.Point(12, 12)
        Me.Button_Config.Name = "Button_Config"
        Me.Button_Config.Size = New System.Drawing.Size(75, 23)
        Me.Button_Config.TabIndex = 0
        Me.Button_Config.Text = "設定"
        Me.Button_Config.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 61)
        Me.Controls.Add(Me.Button_Config)
        Me.Name = "Form1"
        Me.Text = "納品"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Config As System.Windows.Forms.Button
End Class
