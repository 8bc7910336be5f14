<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fspdraw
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
        Me.Button_draw = New System.Windows.Forms.Button
        Me.TextBox_rate = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox_pic = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Button_draw
        '
        Me.Button_draw.Font = New System.Drawing.Font("細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_draw.ForeColor = System.Drawing.Color.DarkViolet
        Me.Button_draw.Location = New System.Drawing.Point(142, 1)
        Me.Button_draw.Name = "Button_draw"
        Me.Button_draw.Size = New System.Drawing.Size(87, 25)
        Me.Button_draw.TabIndex = 1
        Me.Button_draw.Text = "儲存圖片"
        Me.Button_draw.UseVisualStyleBackColor = True
        '
        'TextBox_rate
        '
        Me.TextBox_rate.Font = New System.Drawing.Font("細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_rate.Location = New System.Drawing.Point(88, 1)
        Me.TextBox_rate.Name = "TextBox_rate"
        Me.TextBox_rate.Size = New System.Drawing.Size(33, 23)
        Me.TextBox_rate.TabIndex = 4
        Me.TextBox_rate.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "繪製倍率:"
        '
        'TextBox_pic
        '
        Me.TextBox_pic.Font = New System.Drawing.Font("細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_pic.Location = New System.Drawing.Point(235, 1)
        Me.TextBox_pic.Name = "TextBox_pic"
        Me.TextBox_pic.Size = New System.Drawing.Size(432, 23)
        Me.TextBox_pic.TabIndex = 6
        '
        'Fspdraw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(679, 288)
        Me.Controls.Add(Me.TextBox_pic)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_rate)
        Me.Controls.Add(Me.Button_draw)
        Me.Font = New System.Drawing.Font("新細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "Fspdraw"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fspdraw"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_draw As System.Windows.Forms.Button
    Friend WithEvents TextBox_rate As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_pic As System.Windows.Forms.TextBox
End Class
