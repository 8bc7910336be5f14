<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setting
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
        Me.Button_data = New System.Windows.Forms.Button
        Me.TextBox_data = New System.Windows.Forms.TextBox
        Me.Button_run = New System.Windows.Forms.Button
        Me.TextBox_temp = New System.Windows.Forms.TextBox
        Me.TextBox_osco = New System.Windows.Forms.TextBox
        Me.TextBox_osp = New System.Windows.Forms.TextBox
        Me.OpenFileDialog_data = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'Button_data
        '
        Me.Button_data.Location = New System.Drawing.Point(12, 12)
        Me.Button_data.Name = "Button_data"
        Me.Button_data.Size = New System.Drawing.Size(87, 25)
        Me.Button_data.TabIndex = 0
        Me.Button_data.Text = "開啟資料檔"
        Me.Button_data.UseVisualStyleBackColor = True
        '
        'TextBox_data
        '
        Me.TextBox_data.Location = New System.Drawing.Point(105, 13)
        Me.TextBox_data.Name = "TextBox_data"
        Me.TextBox_data.Size = New System.Drawing.Size(432, 23)
        Me.TextBox_data.TabIndex = 1
        '
        'Button_run
        '
        Me.Button_run.ForeColor = System.Drawing.Color.DarkViolet
        Me.Button_run.Location = New System.Drawing.Point(12, 50)
        Me.Button_run.Name = "Button_run"
        Me.Button_run.Size = New System.Drawing.Size(87, 25)
        Me.Button_run.TabIndex = 2
        Me.Button_run.Text = "開始分析"
        Me.Button_run.UseVisualStyleBackColor = True
        '
        'TextBox_temp
        '
        Me.TextBox_temp.Multiline = True
        Me.TextBox_temp.Name = "TextBox_temp"
        Me.TextBox_temp.Visible = False
        '
        'TextBox_osco
        '
        Me.TextBox_osco.Multiline = True
        Me.TextBox_osco.Name = "TextBox_osco"
        Me.TextBox_osco.Visible = False
        '
        'TextBox_osp
        '
        Me.TextBox_osp.Multiline = True
        Me.TextBox_osp.Name = "TextBox_osp"
        Me.TextBox_osp.Visible = False
        '
        'setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 90)
        Me.Controls.Add(Me.TextBox_osp)
        Me.Controls.Add(Me.TextBox_osco)
        Me.Controls.Add(Me.TextBox_temp)
        Me.Controls.Add(Me.Button_run)
        Me.Controls.Add(Me.TextBox_data)
        Me.Controls.Add(Me.Button_data)
        Me.Font = New System.Drawing.Font("細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "setting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "分析資料"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_data As System.Windows.Forms.Button
    Friend WithEvents TextBox_data As System.Windows.Forms.TextBox
    Friend WithEvents Button_run As System.Windows.Forms.Button
    Friend WithEvents TextBox_temp As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_osco As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_osp As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog_data As System.Windows.Forms.OpenFileDialog
End Class
