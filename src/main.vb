''' <summary>
''' Routes each menu choice to its own action. All but one handler open another form modally with
''' ShowDialog, so this form waits until that dialog closes. The exit item closes this form. The
''' handlers share no state and need no call order.
''' </summary>
Public Class main

    Private Sub 關於我們ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關於我們ToolStripMenuItem.Click
        about.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, decides which menu item runs this handler, here
    ''' 分析設定Menu.
    ''' </summary>
    Private Sub 分析設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 分析設定Menu.Click
        setting.ShowDialog()

    End Sub

    Private Sub 結束ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 結束ToolStripMenuItem.Click
        ' Close raises this form's FormClosing and FormClosed events before the form goes away.
        Me.Close()
    End Sub

    Private Sub 列印輸出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列印輸出Menu.Click
        view.ShowDialog()

    End Sub

    Private Sub 繪製SP表ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 繪製SP表Menu.Click
        Fspdraw.ShowDialog()

    End Sub

    Private Sub 輸出檔案ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 輸出檔案Menu.Click
        Fviewoutput.ShowDialog()

    End Sub

    Private Sub 成績檔案ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 成績檔案Menu.Click
        Fviewsco.ShowDialog()

    End Sub

    Private Sub SP表檔案ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SP表檔案Menu.Click
        Fviewsp.ShowDialog()

    End Sub
End Class
