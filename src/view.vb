' Loads a text file into a text box, then previews or prints it. At the start of each print job
' the box text is copied into doc. Each PrintPage call measures how much of doc fits the page,
' draws that part, cuts it off doc, and asks for another page while text remains.
Imports System.Drawing.Printing
Public Class view
    Dim doc As String

    Private Sub Button_file_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_file.Click
        OpenFileDialog_data.Filter = "文字檔案(*.txt)|*.txt"
        If OpenFileDialog_data.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox_data.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog_data.FileName, System.Text.Encoding.Default)
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim font As Font = New Font("細明體", 10, FontStyle.Regular)
        Dim format As StringFormat = New StringFormat()
        format.Trimming = StringTrimming.Word
        ' The measuring area is one line shorter than the margins, so a partly fitting last line
        ' is left for the next page; with a 900-unit margin and a 14-unit line, 886 units are
        ' measured.
        Dim size As Size = New Size(e.MarginBounds.Width, e.MarginBounds.Height - font.GetHeight(e.Graphics))
        Dim x As Integer
        Dim y As Integer
        ' x gets the count of characters that fit, and Word trimming makes that cut fall at a word
        ' boundary.
        e.Graphics.MeasureString(doc, font, size, format, x, y)
        e.Graphics.DrawString(doc.Substring(0, x), font, Brushes.Black, e.MarginBounds, format)
        If x < doc.Length Then
            e.HasMorePages = True
            ' If doc has 5000 characters and 1800 fit, the next page starts from the remaining
            ' 3200.
            doc = doc.Substring(x, doc.Length - x)
        Else
            e.HasMorePages = False
        End If
        ' A new font and format are made on every page, so each is disposed before the call
        ' returns.
        font.Dispose()
        format.Dispose()
    End Sub
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' PrintPage consumes doc page by page, so each job, the preview window's own print too,
        ' starts from a fresh copy of the text.
        doc = TextBox_data.Text
    End Sub
    Private Sub Button_pre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_pre.Click
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Button_prn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_prn.Click
        ' Mono's preview leaves its own controller on the document, so a print after a preview
        ' would go to the preview again.
        PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
        PrintDialog1.Document = PrintDocument1
        If (PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            PrintDocument1.Print()
        End If
    End Sub
End Class
