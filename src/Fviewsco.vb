''' <summary>
''' On load, copies setting.TextBox_osco's text into this form's box.
''' </summary>
Public Class Fviewsco

    Private Sub Fviewsco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox_sco.Text = setting.TextBox_osco.Text
    End Sub
End Class
