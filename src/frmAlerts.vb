' Lets the user keep up to five alert terms in five text boxes and sorts each one into a known
' subject or a free word search. On load the form reads a subject list and records the terms
' already present in the shared exSujets and exWordSearch strings. It then runs each box's Leave
' check so the labels and delete buttons match the text. Each Leave check strips "@", clears
' duplicates and entries that are too short, and labels the rest. Saving reruns all five checks,
' then TransfertAlertesSurFile builds "@"-joined subject and word lists, writes them through
' EncryptFile, and sends them with EmailToMyGmail only when they differ from what load recorded.
Imports System.IO

Public Class frmAlerts
    ''' <summary>
    ''' Holds the lines of suj.txt. Contains compares whole strings with String.Equals, so a term
    ''' counts as a subject only when it matches a line exactly, including case.
    ''' </summary>
    Dim collSujets As New ArrayList

    Private Sub frmAlerts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ex As Exception

        lblWarning.Hide()

        ' File number 1 is held only for this read. If the file cannot be opened, FileOpen throws
        ' before the Try below, and the rest of the load handler does not run.
        FileOpen(1, "C:\Windows\xlldc\suj.txt", OpenMode.Input)
        ' Each line is added exactly as read, with no trimming, so a line with trailing spaces
        ' will not match a trimmed term.
        Do Until EOF(1)
            collSujets.Add(LineInput(1))
        Loop
        FileClose(1)

        ' Appends the terms present at load to exSujets and exWordSearch rather than resetting
        ' them. TransfertAlertesSurFile compares its new lists with these and clears both after a
        ' save.
        Try
            If tbxAlert1.Text <> "" Then
                If collSujets.Contains(tbxAlert1.Text) Then
                    exSujets = exSujets & "@" & tbxAlert1.Text
                Else
                    exWordSearch = exWordSearch & "@" & tbxAlert1.Text
                End If
            End If

            If tbxAlert2.Text <> "" Then
                If collSujets.Contains(tbxAlert2.Text) Then
                    exSujets = exSujets & "@" & tbxAlert2.Text
                Else
                    exWordSearch = exWordSearch & "@" & tbxAlert2.Text
                End If
            End If

            If tbxAlert3.Text <> "" Then
                If collSujets.Contains(tbxAlert3.Text) Then
                    exSujets = exSujets & "@" & tbxAlert3.Text
                Else
                    exWordSearch = exWordSearch & "@" & tbxAlert3.Text
                End If
            End If

            If tbxAlert4.Text <> "" Then
                If collSujets.Contains(tbxAlert4.Text) Then
                    exSujets = exSujets & "@" & tbxAlert4.Text
                Else
                    exWordSearch = exWordSearch & "@" & tbxAlert4.Text
                End If
            End If

            If tbxAlert5.Text <> "" Then
                If collSujets.Contains(tbxAlert5.Text) Then
                    exSujets = exSujets & "@" & tbxAlert5.Text
                Else
                    exWordSearch = exWordSearch & "@" & tbxAlert5.Text
                End If
            End If

        Catch ex

        End Try

        ' Trim("@") removes the separator put before the first term, so "@alpha@beta" becomes
        ' "alpha@beta" and an empty list stays empty. The space trims touch only the outer ends.
        exSujets = exSujets.Trim("@")
        exWordSearch = exWordSearch.Trim("@")
        exSujets = exSujets.Trim(" ")
        exWordSearch = exWordSearch.Trim(" ")

        ' Runs each box's Leave check by hand, as if focus had passed through the box, so its
        ' label, delete button and the warning reflect the loaded text. Refresh repaints the label
        ' and button at once.
        tbxAlert1.Select()
        tbxAlert1_Leave(tbxAlert1, e)
        lblAlert1.Refresh()
        btnDelAlert1.Refresh()

        tbxAlert2.Select()
        tbxAlert2_Leave(tbxAlert2, e)
        lblAlert2.Refresh()
        btnDelAlert2.Refresh()

        tbxAlert3.Select()
        tbxAlert3_Leave(tbxAlert3, e)
        lblAlert3.Refresh()
        btnDelAlert3.Refresh()

        tbxAlert4.Select()
        tbxAlert4_Leave(tbxAlert4, e)
        lblAlert4.Refresh()
        btnDelAlert4.Refresh()

        tbxAlert5.Select()
        tbxAlert5_Leave(tbxAlert5, e)
        lblAlert5.Refresh()
        btnDelAlert5.Refresh()

        ' Puts focus back on the first box after the pass through all five.
        tbxAlert1.Select()

        Refresh()
    End Sub

    ''' <summary>
    ''' One handler serves all five boxes. When ForceArabic is set, each typed character is replaced
    ''' with LatinToArabic's result before the box receives it.
    ''' </summary>
    Private Sub tbxAlert1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxAlert5.KeyPress, tbxAlert4.KeyPress, tbxAlert3.KeyPress, tbxAlert2.KeyPress, tbxAlert1.KeyPress
        If ForceArabic Then e.KeyChar = LatinToArabic(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Removes any "@" as soon as a key is released, because TransfertAlertesSurFile joins terms
    ''' with "@" and a term containing one would run into its neighbour.
    ''' </summary>
    Private Sub tbxAlert1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxAlert1.KeyUp
        If tbxAlert1.Text.Contains("@") Then tbxAlert1.Text = tbxAlert1.Text.Replace("@", "")
    End Sub


    ''' <summary>
    ''' Leave check for box 1; the checks for boxes 2 to 5 repeat it with their own controls. sender
    ''' is typed Object, so sender.text is a late-bound call.
    ''' </summary>
    Private Sub tbxAlert1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAlert1.Leave
        Dim s As String

        ' Cleans the text before any test, so the comparisons below see the same form that is
        ' later saved.
        sender.text = Trim(Replace(sender.text, "@", ""))
        s = sender.text
        ' A term equal to another box's text is cleared without a warning. An empty box 1 also
        ' takes this path when any other box is empty, which only clears what is already blank.
        If Me.tbxAlert2.Text = s Or Me.tbxAlert3.Text = s Or Me.tbxAlert4.Text = s Or Me.tbxAlert5.Text = s Then
            tbxAlert1.Text = ""
            lblAlert1.Text = ""
            btnDelAlert1.Hide()
            lblWarning.Hide()
            Exit Sub
        End If

        ' Terms of one or two characters are cleared silently. For three or more, a match in
        ' collSujets is kept at any length, while any other term must exceed seven characters to
        ' be kept as a word search. For example, "abcd" not in the list shows the warning and is
        ' cleared, while "abcdefgh" (8) is kept.
        If s.Length > 2 Then
            lblAlert1.Show()
            btnDelAlert1.Show()
            If collSujets.Contains(sender.text) Then
                ' Label text for a term found in collSujets.
                lblAlert1.Text = "موضوع"
                lblWarning.Hide()
            Else
                If s.Length > 7 Then
                    ' Label text for a non-subject term longer than seven characters.
                    lblAlert1.Text = "بحث حرفي"
                    lblWarning.Hide()
                Else
                    ' lblWarning is shared by all five boxes, so the next check that keeps or
                    ' skips a term hides it again.
                    lblWarning.Show()
                    tbxAlert1.Text = ""
                    lblAlert1.Text = ""
                    btnDelAlert1.Hide()
                End If
            End If
        Else
            tbxAlert1.Text = ""
            lblAlert1.Hide()
            btnDelAlert1.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Refresh paints the saving label before the work below blocks the UI thread. All five checks
    ''' are rerun so that text still being edited, or in the focused box, is validated before the
    ''' write.
    ''' </summary>
    Private Sub btnSaveChanges_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChanges.Click
        Cursor = Cursors.WaitCursor
        lblSavingChanges.Show()
        lblSavingChanges.Refresh()
        tbxAlert1_Leave(tbxAlert1, e)
        tbxAlert2_Leave(tbxAlert2, e)
        tbxAlert3_Leave(tbxAlert3, e)
        tbxAlert4_Leave(tbxAlert4, e)
        tbxAlert5_Leave(tbxAlert5, e)

        TransfertAlertesSurFile()


        Cursor = Cursors.Default
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds suj for subjects and mot for word searches from the boxes as they stand, each
    ''' "@"-joined in box order. For example, box 1 "alpha" in the list, box 2 empty and box 3 "long
    ''' search phrase" give suj "alpha" and mot "long search phrase".
    ''' </summary>
    Sub TransfertAlertesSurFile()
        Dim suj As String = ""
        Dim mot As String = ""
        Dim ex As Exception

        Try
            If tbxAlert1.Text <> "" Then
                ' The Leave checks have trimmed the text already and taken out any pasted "@".
                tbxAlert1.Text = tbxAlert1.Text.Trim()
                If collSujets.Contains(tbxAlert1.Text) Then
                    suj = suj & "@" & tbxAlert1.Text
                Else
                    mot = mot & "@" & tbxAlert1.Text
                End If
            End If

            If tbxAlert2.Text <> "" Then
                tbxAlert2.Text = tbxAlert2.Text.Trim()
                If collSujets.Contains(tbxAlert2.Text) Then
                    suj = suj & "@" & tbxAlert2.Text
                Else
                    mot = mot & "@" & tbxAlert2.Text
                End If
            End If

            If tbxAlert3.Text <> "" Then
                tbxAlert3.Text = tbxAlert3.Text.Trim()
                If collSujets.Contains(tbxAlert3.Text) Then
                    suj = suj & "@" & tbxAlert3.Text
                Else
                    mot = mot & "@" & tbxAlert3.Text
                End If
            End If

            If tbxAlert4.Text <> "" Then
                tbxAlert4.Text = tbxAlert4.Text.Trim()
                If collSujets.Contains(tbxAlert4.Text) Then
                    suj = suj & "@" & tbxAlert4.Text
                Else
                    mot = mot & "@" & tbxAlert4.Text
                End If
            End If

            If tbxAlert5.Text <> "" Then
                tbxAlert5.Text = tbxAlert5.Text.Trim()
                If collSujets.Contains(tbxAlert5.Text) Then
                    suj = suj & "@" & tbxAlert5.Text
                Else
                    mot = mot & "@" & tbxAlert5.Text
                End If
            End If

        Catch ex

        End Try

        suj = suj.Trim("@")
        mot = mot.Trim("@")
        suj = suj.Trim(" ")
        mot = mot.Trim(" ")

        Try

            ' The desktop Fennotra folder must exist before Alerts.txt is written into it.
            If Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra") Then
                Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra")
            End If

            ' With at least one term, the old output is deleted and rewritten. With none,
            ' Alerts.txt and its copy are deleted and nothing new is written.
            If suj <> "" Or mot <> "" Then


                Dim mon_fich As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra\Alerts.txt"
                If File.Exists(mon_fich) Then File.Delete(mon_fich)

                Dim NomFichTempo As String = "C:\Windows\Temp\mshalrtfl.txt"
                If File.Exists(NomFichTempo) Then File.Delete(NomFichTempo)
                ' File number 77 receives two plain-text lines, subjects first and word searches
                ' second, and either may be empty.
                FileOpen(77, NomFichTempo, OpenMode.Append)

                PrintLine(77, suj)
                PrintLine(77, mot)

                FileClose(77)

                ' EncryptFile reads the plain temp file and writes mon_fich. The temp file is
                ' deleted right after, so the plain text does not remain on disk.
                EncryptFile(HibasNum, NomFichTempo, mon_fich)

                If File.Exists(NomFichTempo) Then File.Delete(NomFichTempo)

                ' The copy has its own Try, so a failed copy is swallowed and the save still
                ' completes.
                Try
                    Dim NomFichCopy As String = "C:\Windows\BuAlrtsIdr.txt"
                    If File.Exists(NomFichCopy) Then File.Delete(NomFichCopy)
                    File.Copy(mon_fich, NomFichCopy)

                Catch exc As Exception

                End Try

            Else
                Dim mon_fich As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra\Alerts.txt"
                If File.Exists(mon_fich) Then File.Delete(mon_fich)

                Dim NomFichCopy As String = "C:\Windows\BuAlrtsIdr.txt"
                If File.Exists(NomFichCopy) Then File.Delete(NomFichCopy)

            End If

            Try
                ' Sends only when there is a term and the lists are not both identical to those
                ' recorded at load. The match is exact, so moving a term to another box counts as
                ' a change. For example, "alpha"/"" at load and again at save sends nothing.
                If Not (suj = "" And mot = "") Then
                    If Not (suj = exSujets And mot = exWordSearch) Then EmailToMyGmail(CodeClient & " alerts", suj & vbCrLf & mot)
                End If
                ' Clearing here means the next load's appends start from empty strings.
                exSujets = ""
                exWordSearch = ""

            Catch exc As Exception

            End Try

        Catch exc As Exception
            ' Failures outside the inner Try blocks, such as creating the folder or writing the
            ' temp file, are reported with the exception text. The caller then still closes the
            ' form.
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass TransfertAlertesSurFile", exc.ToString() & vbCrLf & vbCrLf & WinVersion)
        End Try

    End Sub

    Private Sub tbxAlert2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxAlert2.KeyUp
        If tbxAlert2.Text.Contains("@") Then tbxAlert2.Text = tbxAlert2.Text.Replace("@", "")
    End Sub

    ''' <summary>
    ''' Same check as tbxAlert1_Leave for box 2, compared against boxes 1, 3, 4 and 5.
    ''' </summary>
    Private Sub tbxAlert2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAlert2.Leave
        Dim s As String

        sender.text = Trim(Replace(sender.text, "@", ""))
        s = sender.text
        If Me.tbxAlert1.Text = s Or Me.tbxAlert3.Text = s Or Me.tbxAlert4.Text = s Or Me.tbxAlert5.Text = s Then
            tbxAlert2.Text = ""
            lblAlert2.Text = ""
            btnDelAlert2.Hide()
            lblWarning.Hide()
            Exit Sub
        End If

        If s.Length > 2 Then
            lblAlert2.Show()
            btnDelAlert2.Show()
            If collSujets.Contains(sender.text) Then
                lblAlert2.Text = "موضوع"
                lblWarning.Hide()
            Else
                If s.Length > 7 Then
                    lblAlert2.Text = "بحث حرفي"
                    lblWarning.Hide()
                Else
                    lblWarning.Show()
                    tbxAlert2.Text = ""
                    lblAlert2.Text = ""
                    btnDelAlert2.Hide()
                End If
            End If
        Else
            tbxAlert2.Text = ""
            lblAlert2.Hide()
            btnDelAlert2.Hide()
        End If
    End Sub

    Private Sub tbxAlert3_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxAlert3.KeyUp
        If tbxAlert3.Text.Contains("@") Then tbxAlert3.Text = tbxAlert3.Text.Replace("@", "")
    End Sub

    Private Sub tbxAlert3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAlert3.Leave
        Dim s As String

        sender.text = Trim(Replace(sender.text, "@", ""))
        s = sender.text
        If Me.tbxAlert1.Text = s Or Me.tbxAlert2.Text = s Or Me.tbxAlert4.Text = s Or Me.tbxAlert5.Text = s Then
            tbxAlert3.Text = ""
            lblAlert3.Text = ""
            btnDelAlert3.Hide()
            lblWarning.Hide()
            Exit Sub
        End If

        If s.Length > 2 Then
            lblAlert3.Show()
            btnDelAlert3.Show()
            If collSujets.Contains(sender.text) Then
                lblAlert3.Text = "موضوع"
                lblWarning.Hide()
            Else
                If s.Length > 7 Then
                    lblAlert3.Text = "بحث حرفي"
                    lblWarning.Hide()
                Else
                    lblWarning.Show()
                    tbxAlert3.Text = ""
                    lblAlert3.Text = ""
                    btnDelAlert3.Hide()
                End If
            End If
        Else
            tbxAlert3.Text = ""
            lblAlert3.Hide()
            btnDelAlert3.Hide()
        End If
    End Sub

    Private Sub tbxAlert4_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxAlert4.KeyUp
        If tbxAlert4.Text.Contains("@") Then tbxAlert4.Text = tbxAlert4.Text.Replace("@", "")
    End Sub

    Private Sub tbxAlert4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAlert4.Leave
        Dim s As String

        sender.text = Trim(Replace(sender.text, "@", ""))
        s = sender.text
        If Me.tbxAlert2.Text = s Or Me.tbxAlert3.Text = s Or Me.tbxAlert1.Text = s Or Me.tbxAlert5.Text = s Then
            tbxAlert4.Text = ""
            lblAlert4.Text = ""
            btnDelAlert4.Hide()
            lblWarning.Hide()
            Exit Sub
        End If

        If s.Length > 2 Then
            lblAlert4.Show()
            btnDelAlert4.Show()
            If collSujets.Contains(sender.text) Then
                lblAlert4.Text = "موضوع"
                lblWarning.Hide()
            Else
                If s.Length > 7 Then
                    lblAlert4.Text = "بحث حرفي"
                    lblWarning.Hide()
                Else
                    lblWarning.Show()
                    tbxAlert4.Text = ""
                    lblAlert4.Text = ""
                    btnDelAlert4.Hide()
                End If
            End If
        Else
            tbxAlert4.Text = ""
            lblAlert4.Hide()
            btnDelAlert4.Hide()
        End If
    End Sub

    Private Sub tbxAlert5_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxAlert5.KeyUp
        If tbxAlert5.Text.Contains("@") Then tbxAlert5.Text = tbxAlert5.Text.Replace("@", "")
    End Sub

    Private Sub tbxAlert5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAlert5.Leave
        Dim s As String

        sender.text = Trim(Replace(sender.text, "@", ""))
        s = sender.text
        If Me.tbxAlert2.Text = s Or Me.tbxAlert3.Text = s Or Me.tbxAlert4.Text = s Or Me.tbxAlert1.Text = s Then
            tbxAlert5.Text = ""
            lblAlert5.Text = ""
            btnDelAlert5.Hide()
            lblWarning.Hide()
            Exit Sub
        End If

        If s.Length > 2 Then
            lblAlert5.Show()
            btnDelAlert5.Show()
            If collSujets.Contains(sender.text) Then
                lblAlert5.Text = "موضوع"
                lblWarning.Hide()
            Else
                If s.Length > 7 Then
                    lblAlert5.Text = "بحث حرفي"
                    lblWarning.Hide()
                Else
                    lblWarning.Show()
                    tbxAlert5.Text = ""
                    lblAlert5.Text = ""
                    btnDelAlert5.Hide()
                End If
            End If
        Else
            tbxAlert5.Text = ""
            lblAlert5.Hide()
            btnDelAlert5.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Emptying the box is enough to drop the term, because TransfertAlertesSurFile skips empty
    ''' boxes at the next save.
    ''' </summary>
    Private Sub btnDelAlert1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlert1.Click
        tbxAlert1.Text = ""
        lblAlert1.Hide()
        btnDelAlert1.Hide()
    End Sub

    Private Sub btnDelAlert2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlert2.Click
        tbxAlert2.Text = ""
        lblAlert2.Hide()
        btnDelAlert2.Hide()
    End Sub

    Private Sub btnDelAlert3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlert3.Click
        tbxAlert3.Text = ""
        lblAlert3.Hide()
        btnDelAlert3.Hide()
    End Sub

    Private Sub btnDelAlert4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlert4.Click
        tbxAlert4.Text = ""
        lblAlert4.Hide()
        btnDelAlert4.Hide()
    End Sub

    Private Sub btnDelAlert5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlert5.Click
        tbxAlert5.Text = ""
        lblAlert5.Hide()
        btnDelAlert5.Hide()
    End Sub

    Private Sub tbxAlert1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxAlert1.TextChanged

    End Sub
End Class
