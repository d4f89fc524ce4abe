Public Class frmHelp

    Private Sub btnHelpRetour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpRetour.Click
        On Error Resume Next
        Me.Hide()
        ' Any value other than the two checked falls through and opens Form1.
        If Module1.OuSuisJe = "inForm1" Then
            Dim formFirst As New Form1
            formFirst.Show()
            Exit Sub
        End If
        If Module1.OuSuisJe = "inForm2" Then
            Dim formSecond As New Form2
            formSecond.Show()
            Exit Sub
        End If
        Dim formDefault As New Form1
        formDefault.Show()
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        FileOpen(1, "C:\Windows\xlldc\hel.txt", OpenMode.Input)
        tbxHelpDetails.Text &= LineInput(1) & vbCrLf
        tbxHelpDetails.Text &= LineInput(1) & vbCrLf
        tbxHelpDetails.Text &= LineInput(1) & vbCrLf
        tbxHelpDetails.Text &= LineInput(1)
        ' These four lines are read and discarded.
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        tbxHelpCopyright.Text = LineInput(1)
        FileClose(1)
        ' The statistics text overwrites the description just loaded, so the window opens showing
        ' statistics.
        Call btnHelpStats_Click(sender, e)
    End Sub

    Private Sub btnHelpStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpStats.Click
        On Error Resume Next
        ' The seven lines are read in file order, which differs from the display order below.
        FileOpen(1, "C:\Windows\xlldc\reg.txt", OpenMode.Input)
        Dim strDateFirst, strDateLast, strLastSend, strLastAlmSuiv, strNumbJudg, strNumbSubj, strNumbJudges As Object
        strDateLast = LineInput(1)
        strLastSend = LineInput(1)
        strNumbJudg = LineInput(1)
        strDateFirst = LineInput(1)
        strLastAlmSuiv = LineInput(1)
        strNumbSubj = LineInput(1)
        strNumbJudges = LineInput(1)
        FileClose(1)
        tbxHelpDetails.Text = "آخر إرسال: " & strDateLast & " (" & strLastSend & ")" & vbCrLf
        tbxHelpDetails.Text += "تاريخ آخر حكم: " & strLastAlmSuiv & vbCrLf & vbCrLf
        tbxHelpDetails.Text += "عدد الأحكام: " & strNumbJudg & vbCrLf
        tbxHelpDetails.Text += "تاريخ أول حكم: " & strDateFirst & vbCrLf & vbCrLf
        tbxHelpDetails.Text += "عدد المواضيع: " & strNumbSubj & vbCrLf
        tbxHelpDetails.Text += "عدد القضاة: " & strNumbJudges & vbCrLf & vbCrLf
        ' The saved count comes from collBookmarks, not from the file.
        tbxHelpDetails.Text &= "عدد الأحكام المحفوظة: " & collBookmarks.Count
    End Sub

    Private Sub btnHelpSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpSearch.Click
        On Error Resume Next
        ' Skips five lines and shows lines six and seven.
        FileOpen(1, "C:\Windows\xlldc\hel.txt", OpenMode.Input)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        tbxHelpDetails.Text = LineInput(1) & vbCrLf
        tbxHelpDetails.Text += LineInput(1)
        FileClose(1)
    End Sub

    Private Sub btnHelpUpdating_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpUpdating.Click
        On Error Resume Next
        ' Skips seven lines and shows only line eight.
        FileOpen(1, "C:\Windows\xlldc\hel.txt", OpenMode.Input)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        tbxHelpDetails.Text = LineInput(1)
        FileClose(1)
    End Sub

    Private Sub btnHelpMuwasafat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpMuwasafat.Click
        On Error Resume Next
        ' The box is cleared first because the lines below are appended with &=.
        tbxHelpDetails.Text = ""
        FileOpen(1, "C:\Windows\xlldc\hel.txt", OpenMode.Input)
        tbxHelpDetails.Text &= LineInput(1) & vbCrLf
        tbxHelpDetails.Text &= LineInput(1) & vbCrLf
        tbxHelpDetails.Text &= LineInput(1) & vbCrLf
        tbxHelpDetails.Text &= LineInput(1)
        FileClose(1)
    End Sub
End Class
