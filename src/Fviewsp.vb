''' <summary>
''' On load, shows the report text from setting.TextBox_osp.
''' </summary>
Public Class Fviewsp

    Private Sub Fviewsp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox_sp.Text = setting.TextBox_osp.Text
    End Sub
End Class
