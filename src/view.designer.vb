<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class view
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(view))
        Me.Button_file = New System.Windows.Forms.Button()
        Me.Button_prn = New System.Windows.Forms.Button()
        Me.Button_pre = New System.Windows.Forms.Button()
        Me.TextBox_data = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog_data = New System.Windows.Forms.OpenFileDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.SuspendLayout()
        '
        'Button_file
        '
        Me.Button_file.Location = New System.Drawing.Point(0, 2)
        Me.Button_file.Name = "Button_file"
        Me.Button_file.Size = New System.Drawing.Size(75, 23)
        Me.Button_file.TabIndex = 0
        Me.Button_file.Text = "開啟輸出檔"
        Me.Button_file.UseVisualStyleBackColor = True
        '
        'Button_prn
        '
        Me.Button_prn.Location = New System.Drawing.Point(82, 1)
        Me.Button_prn.Name = "Button_prn"
        Me.Button_prn.Size = New System.Drawing.Size(75, 23)
        Me.Button_prn.TabIndex = 1
        Me.Button_prn.Text = "列印"
        Me.Button_prn.UseVisualStyleBackColor = True
        '
        'Button_pre
        '
        Me.Button_pre.Location = New System.Drawing.Point(163, 1)
        Me.Button_pre.Name = "Button_pre"
        Me.Button_pre.Size = New System.Drawing.Size(75, 23)
        Me.Button_pre.TabIndex = 1
        Me.Button_pre.Text = "預覽列印"
        Me.Button_pre.UseVisualStyleBackColor = True
        '
        'TextBox_data
        '
        Me.TextBox_data.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_data.Font = New System.Drawing.Font("細明體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_data.Location = New System.Drawing.Point(0, 30)
        Me.TextBox_data.Multiline = True
        Me.TextBox_data.Name = "TextBox_data"
        Me.TextBox_data.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_data.Size = New System.Drawing.Size(790, 530)
        Me.TextBox_data.TabIndex = 2
        Me.TextBox_data.WordWrap = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'view
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.TextBox_data)
        Me.Controls.Add(Me.Button_pre)
        Me.Controls.Add(Me.Button_prn)
        Me.Controls.Add(Me.Button_file)
        Me.Name = "view"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "檢視輸出"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_file As System.Windows.Forms.Button
    Friend WithEvents Button_prn As System.Windows.Forms.Button
    Friend WithEvents Button_pre As System.Windows.Forms.Button
    Friend WithEvents TextBox_data As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog_data As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
End Class
