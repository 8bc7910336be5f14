''' <summary>
''' On load, shows the text held in setting.TextBox_temp.
''' </summary>
Public Class Fviewoutput

    Private Sub Fviewoutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox_output.Text = setting.TextBox_temp.Text
    End Sub
End Class
