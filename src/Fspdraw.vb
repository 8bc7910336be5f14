''' <summary>
''' Splits the report text in setting.TextBox_osp into lines, writes them in blue, and overlays two
''' polylines on the same character grid: a red one with a horizontal step per item and a green one
''' with a vertical step per student. Button_draw_Click draws this onto a bitmap scaled by
''' TextBox_rate and saves it to the path in TextBox_pic, which Fspdraw_Load fills in first.
''' Fspdraw_Paint repeats the drawing on the form itself.
''' </summary>
Public Class Fspdraw

  
    Private Sub Button_draw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_draw.Click
        ' A report has at most one line per character.
        Dim olines(setting.TextBox_osp.TextLength) As String
        Dim osp As String = setting.TextBox_osp.Text
        Dim str As String
        Dim eline As Integer
        Dim temps As String = ""
        Dim old_pfont As Font
        Dim old_pbtmpg As Graphics
        Dim old_pbmp As Bitmap
        Dim old_pendxlo, old_pendylo As Single
        Dim old_pitems As Integer
        Dim old_pstudents As Integer
        Dim old_pheight As Integer
        Dim old_pospen, old_posnpen As Pen
        Dim old_pmpxlo, old_pmpylo, old_pmpyhi, old_pctxlo, old_pctylo, old_poslo, old_pstxlo, old_pstylo, old_pxrate As Single
        Dim old_pwidth As Integer

        eline = 0

        ' Splits at each carriage return, and eline counts them. Text after the last one lands in
        ' olines(eline), which the drawing loops never reach because they stop at eline - 1.
        For loop1 As Integer = 0 To setting.TextBox_osp.TextLength - 1

            str = osp.Substring(loop1, 1)

            If (Asc(str) = 13) Then
                olines(eline) = temps
                eline = eline + 1
                temps = ""
                ' Also skips the character after the carriage return, so a CR LF pair ends one
                ' line without carrying the LF into the next.
                loop1 = loop1 + 1

            Else
                temps = temps + str

            End If

        Next
        olines(eline) = temps

        old_pstudents = CInt(Int(olines(2).Substring(1, 4)))
        old_pitems = CInt(Int(olines(2).Substring(7, 4)))
        ' The rate scales every size, so it must be a number above 0.
        If Not IsNumeric(TextBox_rate.Text) OrElse CSng(TextBox_rate.Text) <= 0 Then
            MsgBox("繪製倍率須為大於 0 的數字", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        old_pxrate = CSng(TextBox_rate.Text)


        ' Example: old_pitems 10 at rate 1 gives 73 * 6.85 = 500.05, stored as 500 px. With eline 50
        ' the height is 40 + 600 = 640.
        old_pwidth = (35 + old_pitems * 4 - 2) * 6.85 * old_pxrate
        old_pheight = 40 + eline * 12 * old_pxrate

        old_pbmp = New Bitmap(old_pwidth, old_pheight)
        old_pbtmpg = Graphics.FromImage(old_pbmp)
        old_pbtmpg.Clear(Color.White)
        old_pospen = New Pen(Color.Red, 2)
        old_pospen.DashStyle = Drawing2D.DashStyle.Solid

        ' Text starts 30 px down and each line takes 12 px times the rate, so line k's top is at
        ' 30 + k * 12 * rate.
        old_pmpxlo = 0
        old_pmpylo = 30
        old_pmpyhi = 12 * old_pxrate

        old_pfont = New Font("細明體", 10 * old_pxrate, FontStyle.Regular)

        For loop1 As Integer = 0 To eline - 1

            old_pbtmpg.DrawString(olines(loop1), old_pfont, Brushes.Blue, old_pmpxlo, old_pmpylo + loop1 * old_pmpyhi)

        Next


        ' One grid cell is 6.85 by 12 px times the rate, so the chart coordinates below are column
        ' and row positions within the drawn text.
        old_pctxlo = 6.85 * old_pxrate
        old_pctylo = 12 * old_pxrate


        ' Line eline - 2 gives one 4-character value per item, starting at character 6. A value v
        ' puts that item's step on text row 6 + v. Example at rate 1: item 0 with v = 3 runs from
        ' x 8 * 6.85 = 54.8 to 12 * 6.85 = 82.2 at y 9 * 12 + 30 = 138.
        For loop1 As Integer = 0 To old_pitems - 1

            old_poslo = CSng(Int(olines(eline - 2).Substring(6 + loop1 * 4, 4)))

            old_pstxlo = (10 + loop1 * 4 - 2) * old_pctxlo + old_pmpxlo
            old_pstylo = (6 + old_poslo) * old_pctylo + old_pmpylo
            ' From the second item on, a connector joins the previous step's end to this step's
            ' start, so the steps form one continuous line.
            If (loop1 <> 0) Then old_pbtmpg.DrawLine(old_pospen, old_pendxlo, old_pendylo, old_pstxlo, old_pstylo)

            old_pendxlo = (10 + loop1 * 4 + 2) * old_pctxlo + old_pmpxlo
            old_pendylo = (6 + old_poslo) * old_pctylo + old_pmpylo

            old_pbtmpg.DrawLine(old_pospen, old_pstxlo, old_pstylo, old_pendxlo, old_pendylo)


        Next

        old_posnpen = New Pen(Color.Green, 2)

        ' Each student row, from olines(6) on, gives a value two characters past the item fields.
        ' A value v sets x at column 10 + 4v - 2. Example at rate 1: student 0 with v = 2 is drawn
        ' at x 109.6, from y 102 to 114.
        For loop1 As Integer = 0 To old_pstudents - 1

            old_poslo = CSng(Int(olines(loop1 + 6).Substring(6 + old_pitems * 4 + 2, 4)))

            old_pstxlo = (10 + old_poslo * 4 - 2) * old_pctxlo + old_pmpxlo

            old_pstylo = (6 + loop1) * old_pctylo + old_pmpylo
            If (loop1 <> 0) Then old_pbtmpg.DrawLine(old_posnpen, old_pendxlo, old_pendylo, old_pstxlo, old_pstylo)

            ' The start and end x match, so each student's segment is vertical, and the connector
            ' above steps sideways between rows.
            old_pendxlo = (10 + old_poslo * 4 - 2) * old_pctxlo + old_pmpxlo
            old_pendylo = (6 + loop1 + 1) * old_pctylo + old_pmpylo
            old_pbtmpg.DrawLine(old_posnpen, old_pstxlo, old_pstylo, old_pendxlo, old_pendylo)

        Next

        old_pbtmpg.Dispose()
        old_pospen.Dispose()
        old_posnpen.Dispose()
        old_pfont.Dispose()

        ' Turns every white pixel transparent before saving, which includes the cleared
        ' background.
        old_pbmp.MakeTransparent(Color.White)

        old_pbmp.Save(TextBox_pic.Text)

        old_pbmp.Dispose()

    End Sub

    Private Sub Fspdraw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default path is sp.png beside the file named in setting.TextBox_data.
        TextBox_pic.Text = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.GetParentPath(wintest.setting.TextBox_data.Text), "sp.png")
    End Sub

    ''' <summary>
    ''' Repeats the same parsing and layout on the form on every repaint, so a bad report throws
    ''' here too; a bad rate leaves the form blank.
    ''' </summary>
    Private Sub Fspdraw_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim olines(setting.TextBox_osp.TextLength) As String
        Dim osp As String = setting.TextBox_osp.Text
        Dim str As String
        Dim eline As Integer
        Dim temps As String = ""
        Dim old_pfont As Font
        Dim old_ptmpg As Graphics
        Dim old_pendxlo, old_pendylo As Single
        Dim old_pitems As Integer
        Dim old_pstudents As Integer
        Dim old_pospen, old_posnpen As Pen
        Dim old_pmpxlo, old_pmpylo, old_pmpyhi, old_pctxlo, old_pctylo, old_poslo, old_pstxlo, old_pstylo, old_pxrate As Single

        eline = 0


        For loop1 As Integer = 0 To setting.TextBox_osp.TextLength - 1

            str = osp.Substring(loop1, 1)
            If (Asc(str) = 13) Then
                olines(eline) = temps
                eline = eline + 1
                temps = ""
                loop1 = loop1 + 1

            Else
                temps = temps + str

            End If

        Next
        olines(eline) = temps

        If Not IsNumeric(TextBox_rate.Text) OrElse CSng(TextBox_rate.Text) <= 0 Then Exit Sub
        ' This Graphics belongs to the paint event, so only the pens and font created here are
        ' disposed at the end.
        old_ptmpg = e.Graphics
        old_ptmpg.Clear(Color.White)
        old_pospen = New Pen(Color.Red, 2)
        old_pospen.DashStyle = Drawing2D.DashStyle.Solid

        old_pxrate = CSng(TextBox_rate.Text)
        old_pmpxlo = 0
        old_pmpylo = 30
        old_pmpyhi = 12 * old_pxrate

        old_pfont = New Font("細明體", 10 * old_pxrate, FontStyle.Regular)

        For loop1 As Integer = 0 To eline - 1

            old_ptmpg.DrawString(olines(loop1), old_pfont, Brushes.Blue, old_pmpxlo, old_pmpylo + loop1 * old_pmpyhi)

        Next


        old_pstudents = CInt(Int(olines(2).Substring(1, 4)))
        old_pitems = CInt(Int(olines(2).Substring(7, 4)))
        old_pctxlo = 6.85 * old_pxrate
        old_pctylo = 12 * old_pxrate



        For loop1 As Integer = 0 To old_pitems - 1

            old_poslo = CSng(Int(olines(eline - 2).Substring(6 + loop1 * 4, 4)))

            old_pstxlo = (10 + loop1 * 4 - 2) * old_pctxlo + old_pmpxlo
            old_pstylo = (6 + old_poslo) * old_pctylo + old_pmpylo
            If (loop1 <> 0) Then old_ptmpg.DrawLine(old_pospen, old_pendxlo, old_pendylo, old_pstxlo, old_pstylo)

            old_pendxlo = (10 + loop1 * 4 + 2) * old_pctxlo + old_pmpxlo
            old_pendylo = (6 + old_poslo) * old_pctylo + old_pmpylo

            old_ptmpg.DrawLine(old_pospen, old_pstxlo, old_pstylo, old_pendxlo, old_pendylo)


        Next

        old_posnpen = New Pen(Color.Green, 2)
        For loop1 As Integer = 0 To old_pstudents - 1

            old_poslo = CSng(Int(olines(loop1 + 6).Substring(6 + old_pitems * 4 + 2, 4)))

            old_pstxlo = (10 + old_poslo * 4 - 2) * old_pctxlo + old_pmpxlo

            old_pstylo = (6 + loop1) * old_pctylo + old_pmpylo
            If (loop1 <> 0) Then old_ptmpg.DrawLine(old_posnpen, old_pendxlo, old_pendylo, old_pstxlo, old_pstylo)

            old_pendxlo = (10 + old_poslo * 4 - 2) * old_pctxlo + old_pmpxlo
            old_pendylo = (6 + loop1 + 1) * old_pctylo + old_pmpylo
            old_ptmpg.DrawLine(old_posnpen, old_pstxlo, old_pstylo, old_pendxlo, old_pendylo)

        Next
        old_pospen.Dispose()
        old_posnpen.Dispose()
        old_pfont.Dispose()

    End Sub
End Class
