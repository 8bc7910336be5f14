<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fviewsco
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBox_sco = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'TextBox_sco
        '
        Me.TextBox_sco.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_sco.Font = New System.Drawing.Font("細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_sco.Location = New System.Drawing.Point(0, 0)
        Me.TextBox_sco.Multiline = True
        Me.TextBox_sco.Name = "TextBox_sco"
        Me.TextBox_sco.ReadOnly = True
        Me.TextBox_sco.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_sco.Size = New System.Drawing.Size(790, 565)
        Me.TextBox_sco.TabIndex = 0
        Me.TextBox_sco.WordWrap = False
        '
        'Fviewsco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.TextBox_sco)
        Me.Name = "Fviewsco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fviewsco"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_sco As System.Windows.Forms.TextBox
End Class
