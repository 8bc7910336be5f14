Imports System.Linq
Imports System.Text

''' <summary>
''' Scores the data file named in TextBox_data and fills TextBox_temp (item analysis), TextBox_osco
''' (scores) and TextBox_osp (the S-P table that Fspdraw reads by column).
''' </summary>
Public Class setting

    ''' <summary>
    ''' Limits the picker to .txt files and copies the chosen path into TextBox_data, which Analyse
    ''' reads. Cancelling leaves the previous path in place.
    ''' </summary>
    Private Sub Button_data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_data.Click
        OpenFileDialog_data.Filter = "文字檔案(*.txt)|*.txt"
        If OpenFileDialog_data.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox_data.Text = OpenFileDialog_data.FileName
        End If
    End Sub

    ''' <summary>
    ''' On an error message the form stays open so another file can be chosen. On success the form
    ''' closes after the notice.
    ''' </summary>
    Private Sub Button_run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_run.Click
        Dim msg As String = Analyse()
        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Exclamation)
        Else
            MsgBox("分析完成")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns "" when the analysis is done and written, else what is wrong; then nothing changes.
    ''' The first line that is not blank is the key; each further one is an ID and its answers.
    ''' </summary>
    Friend Function Analyse() As String
        Dim path As String = TextBox_data.Text
        If path = "" OrElse Not My.Computer.FileSystem.FileExists(path) Then Return "找不到資料檔，請先開啟資料檔"
        ' Splitting on LF alone leaves a CR on CRLF lines, and the Trim below removes it.
        Dim lines() As String = My.Computer.FileSystem.ReadAllText(path, System.Text.Encoding.Default).Split(ControlChars.Lf)
        Dim key As String = Nothing
        Dim ids As New List(Of String)
        Dim answers As New List(Of String)
        For i As Integer = 0 To lines.Length - 1
            Dim t As String = lines(i).Trim()
            If t = "" Then Continue For
            ' Blank lines are skipped before the key too, so the key is the first line that has
            ' text.
            If key Is Nothing Then
                key = t
            Else
                ' The ID is the text before the first space or tab, and the answers are the rest,
                ' trimmed. For example, "S01 ABCDA" gives "S01" and "ABCDA". A line with no
                ' separator leaves no answers and fails the length check.
                Dim id As String = t.Split(" "c, ControlChars.Tab)(0)
                Dim ans As String = t.Substring(id.Length).Trim()
                ' The number i + 1 is the 1-based line in the file, blank lines included.
                If ans.Length <> key.Length Then Return "第 " & (i + 1) & " 行的答案數與標準答案的題數不同"
                ids.Add(id)
                answers.Add(ans)
            End If
        Next
        If ids.Count = 0 Then Return "資料檔中沒有學生的作答資料"

        Dim n As Integer = ids.Count
        Dim p As Integer = key.Length
        ' r(i, j) is 1 when student i matched key item j. nr counts each student's matches and cnt
        ' counts each item's. The comparison is exact and case-sensitive.
        Dim r(n - 1, p - 1), nr(n - 1), cnt(p - 1) As Integer
        Dim score(n - 1) As Double
        For i As Integer = 0 To n - 1
            For j As Integer = 0 To p - 1
                If answers(i)(j) = key(j) Then r(i, j) = 1 : nr(i) += 1 : cnt(j) += 1
            Next
            ' The score is a percentage, so 3 of 5 gives 60.
            score(i) = nr(i) * 100 / p
        Next
        Dim mean As Double = score.Average()
        ' This is the population standard deviation (divided by n). The test data's scores 100,
        ' 80, 60, 80, 40, 20 give a mean of 63.33 and an SD of 26.87.
        Dim sd As Double = Math.Sqrt(score.Sum(Function(s) (s - mean) ^ 2) / n)
        ' OrderByDescending is stable, so ties keep their file order.
        Dim srow() As Integer = Enumerable.Range(0, n).OrderByDescending(Function(i) nr(i)).ToArray()
        ' Items are ordered by how many answered them correctly; equal counts keep item order.
        Dim scol() As Integer = Enumerable.Range(0, p).OrderByDescending(Function(j) cnt(j)).ToArray()
        ' The groups take 27% of students, rounded, with at least one. For n = 6, 1.62 rounds to
        ' 2.
        Dim g As Integer = Math.Max(1, CInt(Math.Round(n * 0.27)))

        Dim temp As New StringBuilder("試題分析報告" & vbCrLf & path & vbCrLf)
        temp.AppendFormat("學生人數: {0}  題數: {1}{2}", n, p, vbCrLf)
        temp.AppendFormat("平均分數: {0:F2}{1}標準差: {2:F2}{1}最高分: {3:F2}{1}最低分: {4:F2}{1}", mean, vbCrLf, sd, score.Max(), score.Min())
        temp.AppendFormat("高低分組人數: {0}{1}題號 答案 答對人數    PH    PL   難度P 鑑別度D{1}", g, vbCrLf)
        For j As Integer = 0 To p - 1
            Dim hi As Integer = 0
            Dim lo As Integer = 0
            ' hi counts matches among the top g rows of srow and lo among the bottom g. When 2g >
            ' n the groups share students.
            For k As Integer = 0 To g - 1
                hi += r(srow(k), j)
                lo += r(srow(n - 1 - k), j)
            Next
            ' PH = hi/g, PL = lo/g, difficulty P = (PH + PL)/2 and discrimination D = PH − PL.
            temp.AppendFormat("{0,4} {1,4} {2,8} {3,5:F2} {4,5:F2} {5,7:F2} {6,7:F2}{7}", j + 1, key(j), cnt(j), hi / g, lo / g, (hi + lo) / g / 2, (hi - lo) / g, vbCrLf)
        Next

        ' Scores are listed in file order, not ranked.
        Dim osco As New StringBuilder("學號        答對題數      成績" & vbCrLf)
        For i As Integer = 0 To n - 1
            osco.AppendFormat("{0,-12}{1,8}{2,10:F2}{3}", ids(i), nr(i), score(i), vbCrLf)
        Next

        ' The rule spans the 6-character ID column, 4 characters per item, and the 2 + 4 character
        ' row total, so it matches a row's width.
        Dim rule As String = New String("-"c, 12 + 4 * p)
        Dim head1 As String = Space(6)
        Dim head2 As String = Space(6)
        Dim tail As String = Space(6)
        ' The item numbers, key letters and per-item counts are all laid out in the sorted column
        ' order.
        For Each j As Integer In scol
            head1 &= String.Format("{0,4}", j + 1)
            head2 &= String.Format("{0,4}", key(j))
            tail &= String.Format("{0,4}", cnt(j))
        Next
        Dim osp As New StringBuilder("S-P表" & vbCrLf & path & vbCrLf)
        osp.AppendFormat(" {0,4}  {1,4}{2}", n, p, vbCrLf)
        osp.Append(head1 & vbCrLf & head2 & vbCrLf & rule & vbCrLf)
        For Each i As Integer In srow
            ' Each ID is cut or padded to exactly 6 characters to keep the columns aligned.
            osp.Append(ids(i).PadRight(6).Substring(0, 6))
            For Each j As Integer In scol
                osp.AppendFormat("{0,4}", r(i, j))
            Next
            osp.AppendFormat("  {0,4}{1}", nr(i), vbCrLf)
        Next
        ' The closing rule ends with a CRLF, so the text ends in a line break.
        osp.Append(tail & vbCrLf & rule & vbCrLf)

        TextBox_temp.Text = temp.ToString()
        TextBox_osco.Text = osco.ToString()
        TextBox_osp.Text = osp.ToString()
        Dim folder As String = My.Computer.FileSystem.GetParentPath(path)
        ' The outputs go beside the data file and overwrite any earlier results.
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CombinePath(folder, "output.txt"), temp.ToString(), False, System.Text.Encoding.Default)
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CombinePath(folder, "sco.txt"), osco.ToString(), False, System.Text.Encoding.Default)
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.CombinePath(folder, "sp.txt"), osp.ToString(), False, System.Text.Encoding.Default)
        ' The result menus of main's default instance become visible only after a successful run.
        main.檢視輸出Menu.Visible = True
        main.成績檔案Menu.Visible = True
        main.SP表檔案Menu.Visible = True
        main.繪製SP表Menu.Visible = True
        Return ""
    End Function
End Class
