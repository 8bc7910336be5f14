<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.系統Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.結束ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.計算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.分析設定Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.列印輸出Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.繪製SP表Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.檢視輸出Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.輸出檔案Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.成績檔案Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.SP表檔案Menu = New System.Windows.Forms.ToolStripMenuItem
        Me.說明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.關於我們ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系統Menu, Me.計算ToolStripMenuItem, Me.說明ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '系統Menu
        '
        Me.系統Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.結束ToolStripMenuItem})
        Me.系統Menu.Name = "系統Menu"
        Me.系統Menu.Size = New System.Drawing.Size(41, 20)
        Me.系統Menu.Text = "系統"
        '
        '結束ToolStripMenuItem
        '
        Me.結束ToolStripMenuItem.Name = "結束ToolStripMenuItem"
        Me.結束ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.結束ToolStripMenuItem.Text = "結束"
        '
        '計算ToolStripMenuItem
        '
        Me.計算ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.分析設定Menu, Me.列印輸出Menu, Me.繪製SP表Menu, Me.檢視輸出Menu})
        Me.計算ToolStripMenuItem.Name = "計算ToolStripMenuItem"
        Me.計算ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.計算ToolStripMenuItem.Text = "計算"
        '
        '分析設定Menu
        '
        Me.分析設定Menu.Name = "分析設定Menu"
        Me.分析設定Menu.Size = New System.Drawing.Size(152, 22)
        Me.分析設定Menu.Text = "分析資料"
        '
        '列印輸出Menu
        '
        Me.列印輸出Menu.Name = "列印輸出Menu"
        Me.列印輸出Menu.Size = New System.Drawing.Size(152, 22)
        Me.列印輸出Menu.Text = "列印輸出"
        '
        '繪製SP表Menu
        '
        Me.繪製SP表Menu.Name = "繪製SP表Menu"
        Me.繪製SP表Menu.Size = New System.Drawing.Size(152, 22)
        Me.繪製SP表Menu.Text = "繪製SP表"
        Me.繪製SP表Menu.Visible = False
        '
        '檢視輸出Menu
        '
        Me.檢視輸出Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.輸出檔案Menu, Me.成績檔案Menu, Me.SP表檔案Menu})
        Me.檢視輸出Menu.Name = "檢視輸出Menu"
        Me.檢視輸出Menu.Size = New System.Drawing.Size(152, 22)
        Me.檢視輸出Menu.Text = "檢視輸出"
        Me.檢視輸出Menu.Visible = False
        '
        '輸出檔案Menu
        '
        Me.輸出檔案Menu.Name = "輸出檔案Menu"
        Me.輸出檔案Menu.Size = New System.Drawing.Size(118, 22)
        Me.輸出檔案Menu.Text = "輸出檔案"
        '
        '成績檔案Menu
        '
        Me.成績檔案Menu.Name = "成績檔案Menu"
        Me.成績檔案Menu.Size = New System.Drawing.Size(118, 22)
        Me.成績檔案Menu.Text = "成績檔案"
        Me.成績檔案Menu.Visible = False
        '
        'SP表檔案Menu
        '
        Me.SP表檔案Menu.Name = "SP表檔案Menu"
        Me.SP表檔案Menu.Size = New System.Drawing.Size(118, 22)
        Me.SP表檔案Menu.Text = "SP表檔案"
        Me.SP表檔案Menu.Visible = False
        '
        '說明ToolStripMenuItem
        '
        Me.說明ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.關於我們ToolStripMenuItem})
        Me.說明ToolStripMenuItem.Name = "說明ToolStripMenuItem"
        Me.說明ToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.說明ToolStripMenuItem.Text = "說明"
        '
        '關於我們ToolStripMenuItem
        '
        Me.關於我們ToolStripMenuItem.Name = "關於我們ToolStripMenuItem"
        Me.關於我們ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.關於我們ToolStripMenuItem.Text = "關於我們"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "試題測驗分析軟體"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 系統Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 計算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 說明ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 關於我們ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 結束ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分析設定Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 列印輸出Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 繪製SP表Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 檢視輸出Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 輸出檔案Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 成績檔案Menu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SP表檔案Menu As System.Windows.Forms.ToolStripMenuItem

End Class
