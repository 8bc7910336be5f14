''' <summary>
''' Dialog whose OK button does nothing except close the dialog itself.
''' </summary>
Public Class about

    Private Sub Button_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ok.Click
        Me.Close()
    End Sub
End Class
