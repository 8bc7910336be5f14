Imports System.Drawing.Printing
Imports wintest.My

''' <summary>
''' Each job through the forms' default instances, as main's menus reach them. Modal dialogs are
''' left out: a test cannot answer them.
''' </summary>
Public Class wintestTests

    ''' <summary>
    ''' Key ABCDA, a blank line, then six students scoring 5, 4, 3, 4, 2 and 1 correct.
    ''' </summary>
    Private Const Data As String = "ABCDA" & vbCrLf & vbCrLf & "S01 ABCDA" & vbCrLf & "S02 ABCDB" & vbCrLf &
        "S03 ABCCC" & vbCrLf & "S04 BBCDA" & vbCrLf & "S05 ACDDB" & vbCrLf & "S06 DDDDD" & vbCrLf

    ''' <summary>Writes data as test.txt in a new folder, names it in setting and runs the analysis.</summary>
    Private Function Analyse(ByVal text As String, ByRef folder As String) As String
        ' A new random folder per call keeps runs apart. ByRef hands the folder back so callers
        ' can inspect the written files.
        folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "test.txt"), text)
        ' Analyse reads the path from the default instance's text box.
        Forms.setting.TextBox_data.Text = Path.Combine(folder, "test.txt")
        Return Forms.setting.Analyse()
    End Function

    ''' <summary>
    ''' Loads the text as 開啟輸出檔 does, runs the given number of print jobs, as the preview
    ''' window's own print button adds one, and counts the last job's pages.
    ''' </summary>
    Private Function Pages(ByVal text As String, Optional ByVal jobs As Integer = 1) As Integer
        Dim f As wintest.view = Forms.view
        f.TextBox_data.Text = text
        Dim controller As PreviewPrintController = Nothing
        For job As Integer = 1 To jobs
            ' Each job gets a fresh controller. Only the last one is counted, so a second job
            ' shows whether repeating a print paginates the same way.
            controller = New PreviewPrintController()
            f.PrintDocument1.PrintController = controller
            f.PrintDocument1.Print()
        Next
        Return controller.GetPreviewPageInfo().Length
    End Function

    ''' <summary>Clicks the button, answers OK to each dialog that it opens and counts them.</summary>
    Private Function DialogsOnClick(ByVal button As Windows.Forms.Button) As Integer
        Dim count As Integer = 0
        Using timer As New Windows.Forms.Timer()
            timer.Interval = 100
            ' The timer ticks on the UI thread while a modal dialog's loop runs. The form list is
            ' copied first because closing a form changes OpenForms.
            AddHandler timer.Tick, Sub()
                                       For Each open As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().ToList()
                                           ' Only visible forms from outside the program's
                                           ' assembly are answered, so the program's own windows
                                           ' stay open.
                                           If open.Visible AndAlso open.GetType().Assembly IsNot GetType(wintest.main).Assembly Then
                                               count += 1
                                               ' Setting DialogResult on a modal form closes it.
                                               open.DialogResult = Windows.Forms.DialogResult.OK
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return count
    End Function

    <Fact>
    Public Sub PrintPageSplitsLongTextAndPrintsEmptyTextAsOneBlankPage()
        Dim text As String = String.Join(vbCrLf, Enumerable.Repeat("第一行 line of the report", 200))
        Dim count As Integer = Pages(text)
        Assert.InRange(count, 2, 20)
        ' A repeated job must give the same page count as the first.
        Assert.Equal(count, Pages(text, 2))
        Assert.Equal(1, Pages(""))
        ' Mono's preview leaves a preview controller on the document; 列印 must still print.
        Dim preview As New PreviewPrintController()
        Forms.view.PrintDocument1.PrintController = preview
        Forms.view.Show()
        ' Clicking 列印 opens exactly one dialog. The preview controller set beforehand receives no
        ' pages, so the print did not go through it.
        Assert.Equal(1, DialogsOnClick(Forms.view.Button_prn))
        Assert.Empty(preview.GetPreviewPageInfo())
    End Sub

    <Fact>
    Public Sub AboutNamesTheProgramAndItsButtonClosesIt()
        Dim f As wintest.about = Forms.about
        f.Show()
        Assert.Equal("試題測驗分析軟體", f.Label1.Text)
        f.Button_ok.PerformClick()
        ' Closing a shown modeless form disposes it.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim f As wintest.main = Forms.main
        f.Show()
        f.結束ToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub AnalysisScoresItemsAndLaysOutTheSPTable()
        Dim folder As String = Nothing
        Assert.Equal("", Analyse(Data, folder))
        Dim s As wintest.setting = Forms.setting
        ' The ID is padded to 12 characters, then 3 right-aligned in 8 and 60.00 in 10.
        Assert.Contains("S03                3     60.00" & vbCrLf, s.TextBox_osco.Text)
        Assert.Contains("平均分數: 63.33" & vbCrLf & "標準差: 26.87", s.TextBox_temp.Text)
        ' The top two (S01, S02) both answered item 1 correctly and the bottom two (S06, S05) one
        ' of them did: PH 1.00, PL 0.50, P 0.75, D 0.50.
        Assert.Contains("   1    A        4  1.00  0.50    0.75    0.50" & vbCrLf, s.TextBox_temp.Text)
        Dim lines() As String = s.TextBox_osp.Text.Split(New String() {vbCrLf}, StringSplitOptions.None)
        ' The 14 text lines, plus an empty element after the final CRLF.
        Assert.Equal(15, lines.Length)
        Assert.Equal("6", lines(2).Substring(1, 4).Trim())
        Assert.Equal("5", lines(2).Substring(7, 4).Trim())
        ' The columns follow the correct counts 5, 4, 4, 4, 2 for items 4, 1, 2, 3, 5.
        Assert.Equal("         4   1   2   3   5", lines(3))
        ' The third row is S04, since its tie with S02 keeps file order. Its answers BBCDA taken
        ' in column order 4, 1, 2, 3, 5 give 1 0 1 1 1.
        Assert.Equal("S04      1   0   1   1   1     4", lines(8))
        Assert.Equal("         5   4   4   4   2", lines(12))
        Assert.Equal("", lines(14))
        Assert.Equal(s.TextBox_osp.Text, File.ReadAllText(Path.Combine(folder, "sp.txt")))
        Assert.Equal(s.TextBox_temp.Text, File.ReadAllText(Path.Combine(folder, "output.txt")))
        Assert.Equal(s.TextBox_osco.Text, File.ReadAllText(Path.Combine(folder, "sco.txt")))
        ' Available reports the visibility that was set even though main is not shown.
        Assert.True(Forms.main.檢視輸出Menu.Available AndAlso Forms.main.成績檔案Menu.Available AndAlso
                    Forms.main.SP表檔案Menu.Available AndAlso Forms.main.繪製SP表Menu.Available)
    End Sub

    <Fact>
    Public Sub AnalysisRefusesBadDataAndWritesNothing()
        ' Clearing the default instance makes the next access build a fresh main with its menus
        ' hidden.
        Forms.main = Nothing
        Dim folder As String = Nothing
        Forms.setting.TextBox_data.Text = ""
        Assert.NotEqual("", Forms.setting.Analyse())
        Assert.Contains("第 4 行", Analyse("ABCDA" & vbCrLf & "S01 ABCDA" & vbCrLf & vbCrLf & "S02 ABCD" & vbCrLf, folder))
        ' Only test.txt is present, so nothing was written.
        Assert.Single(Directory.GetFiles(folder))
        ' A file holding only a key has no students.
        Assert.NotEqual("", Analyse("ABCDA" & vbCrLf & vbCrLf, folder))
        Assert.Single(Directory.GetFiles(folder))
        Assert.False(Forms.main.檢視輸出Menu.Available OrElse Forms.main.繪製SP表Menu.Available)
    End Sub

    <Fact>
    Public Sub SaveSPPictureSizesItByItemsLinesAndRate()
        Dim folder As String = Nothing
        Analyse(Data, folder)
        ' A fresh Fspdraw reads the S-P table just produced.
        Forms.Fspdraw = Nothing
        Dim f As wintest.Fspdraw = Forms.Fspdraw
        f.Show()
        f.TextBox_rate.Text = "2"
        f.Button_draw.PerformClick()
        ' (35 + 5 items * 4 - 2) * 6.85 * 2 = 726.1 wide; 40 + 14 lines * 12 * 2 = 376 high.
        Using picture As New Drawing.Bitmap(Path.Combine(folder, "sp.png"))
            Assert.Equal(New Drawing.Size(726, 376), picture.Size)
        End Using
        ' Removing the picture lets the end of the test show whether the bad rates write one.
        File.Delete(Path.Combine(folder, "sp.png"))
        ' A zero rate and a non-numeric rate each raise exactly one dialog.
        For Each rate As String In {"0", "x"}
            f.TextBox_rate.Text = rate
            Assert.Equal(1, DialogsOnClick(f.Button_draw))
            f.Refresh()
        Next
        f.Close()
        Assert.False(File.Exists(Path.Combine(folder, "sp.png")))
    End Sub

    <Fact>
    Public Sub ViewScreensShowWhatSettingHolds()
        Dim folder As String = Nothing
        Analyse(Data, folder)
        ' Fresh view forms pick up the text that setting now holds.
        Forms.Fviewoutput = Nothing
        Forms.Fviewsco = Nothing
        Forms.Fviewsp = Nothing
        Forms.Fviewoutput.Show()
        Forms.Fviewsco.Show()
        Forms.Fviewsp.Show()
        Assert.Equal(Forms.setting.TextBox_temp.Text, Forms.Fviewoutput.TextBox_output.Text)
        Assert.Equal(Forms.setting.TextBox_osco.Text, Forms.Fviewsco.TextBox_sco.Text)
        Assert.Equal(Forms.setting.TextBox_osp.Text, Forms.Fviewsp.TextBox_sp.Text)
    End Sub
End Class
