' Shows court decisions found by a search one at a time, and also serves as a bookmark viewer.
' RechNormale or RechMulti scan the four-entry records of collSumFile and write each match to a
' temp results file as three lines: heading, trailing text and encoded name. One of them must run
' first, because it sets FileDeResultats, which the navigation handlers reread by position.
' btnBahsDimn_Click filters the current file into the next numbered file, and lbxBahsDimn lists
' each level so that choosing one reloads its file. Bookmarks live in collBookmarks as title,
' separat and encoded name, mirrored at the same index in lbxBookmarks and lbxBookmarksH.
Option Compare Text
''' <summary>
''' Option Compare Text makes every string =, Like and Select Case in this class ignore case. Full
''' texts are always read from the docs folder, under the name jodecrypt returns, with the system's
''' default encoding. Most Catch blocks report through EmailToMyGmail with the client code, the
''' registered owner, the exception text and WinVersion.
''' </summary>
Public Class Form3
    ''' <summary>
    ''' Input file of the next btnBahsDimn_Click filter: the base results file or the previous
    ''' numbered level.
    ''' </summary>
    Dim FileDeRecherche As String
    ''' <summary>
    ''' File that btnIncrement_Click and btnDecrement_Click reread. It is set by RechNormale,
    ''' RechMulti, each filter level and each lbxBahsDimn selection, and set back to FileDeRecherche
    ''' when a filter finds nothing.
    ''' </summary>
    Dim FileDeResultats As String
    ''' <summary>
    ''' Summary of the base search criteria, set by RechNormale or RechMulti and added as item 0 of
    ''' lbxBahsDimn on the first filter.
    ''' </summary>
    Dim ElemRechPourBahsDimn As String
    Dim cptrResultatsCinL As Short
    ''' <summary>
    ''' Declared without a type, so it is Object; it holds the name that picks the branch of
    ''' FormatAndSlideAnnonce.
    ''' </summary>
    Dim fichierAnnonce

    ''' <summary>
    ''' Leaves the current view for a new search. A visible btnSaveBookmark marks the results view,
    ''' since HideControlsInBookmarksForm hides it. Only in that view are the temp files deleted,
    ''' the filter list hidden and its group box collapsed to 71 pixels, and the controls hidden for
    ''' later use as the bookmark view. The check in BackgroundWorker1 is also started, and both
    ''' highlight terms are cleared so that the next navigation marks nothing.
    ''' </summary>
    Private Sub btnRetour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRetour.Click
        Try
            If btnSaveBookmark.Visible = True Then
                DeleteAllMomFiles()
                lbxBahsDimn.Hide()
                gbxBahsDimn.Height = 71
                HideControlsInBookmarksForm()
                BackgroundWorker1.RunWorkerAsync()
                derStrAChercherInBahsDimn = Nothing
                derStrAChercherInMoulakhasYahtawi = Nothing
            End If
            ' The form is hidden, not closed, so Form3_FormClosed does not run here. ShowDialog
            ' blocks this handler until the search form closes. OuSuisJe picks Form2 only for
            ' "inForm2"; any other value opens Form1.
            Me.Hide()
            Dim Form_Recherche_Normale = New Form1
            If OuSuisJe = "inForm1" Then
                Form_Recherche_Normale.ShowDialog()
            ElseIf OuSuisJe = "inForm2" Then
                Dim Form_Recherche_Multicriteres = New Form2
                Form_Recherche_Multicriteres.ShowDialog()
            Else
                Form_Recherche_Normale.ShowDialog()
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass Form3:btnRetour_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Prints only when the full text box holds something; the heading box is not printed.
            If rtbxFullTextArret.Text <> "" Then
                Dim DocToPrint = New TextPrint(rtbxFullTextArret.Text)
                DocToPrint.Print()
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass btnPrint_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the next result. The displayed number must be at least 1 and below the total in
    ''' lblCiffreArretsTotaux, so the last record is a stop. The results file is scanned from the
    ''' top until the counter reaches the target. With 3 shown out of 5, the target is 4, and
    ''' records 1 to 3 are read and skipped.
    ''' </summary>
    Private Sub btnIncrement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIncrement.Click
        Try
            Dim fso = CreateObject("scripting.filesystemobject")
            If Val(tbxCiffreArretDisplayed.Text) >= 1 And Val(tbxCiffreArretDisplayed.Text) < Val(lblCiffreArretsTotaux.Text) Then
                Cursor.Current = Cursors.WaitCursor
                ' The new number is written to the text box before the file is read, so it changes
                ' even if the read then fails.
                Dim CptrResultats As Int16 = Val(tbxCiffreArretDisplayed.Text) + 1
                tbxCiffreArretDisplayed.Text = CptrResultats
                Dim titre_line_FDR As String
                Dim reste_line_FDR As String
                Dim numero_line_FDR As String
                Dim compteur As Int16
                Dim TnR As String
                ' Each record is three lines, read whole, since a heading may hold a comma. File
                ' number 1 is also used by the other readers on this form and by
                ' FormatAndSlideAnnonce.
                FileOpen(1, FileDeResultats, OpenMode.Input)
                Do Until EOF(1)
                    titre_line_FDR = LineInput(1)
                    reste_line_FDR = LineInput(1)
                    numero_line_FDR = LineInput(1)
                    compteur = compteur + 1
                    If compteur = CptrResultats Then
                        ' Each "---" in the stored heading becomes a line break in both heading
                        ' boxes.
                        TnR = Replace(titre_line_FDR, "---", vbNewLine)
                        tbxBoldArret.Text = TnR
                        tbxNumArret.Text = jodecrypt(numero_line_FDR)
                        rtbxBoldArret.Text = TnR
                        ' When the document file is missing, the full text box keeps the previous
                        ' decision's text while the heading and number change.
                        If fso.fileexists("C:\Windows\xlldc\docs\" & jodecrypt(numero_line_FDR)) Then
                            rtbxFullTextArret.Text = IO.File.ReadAllText("C:\Windows\xlldc\docs\" & jodecrypt(numero_line_FDR), System.Text.Encoding.Default)
                            rtbxFullTextArret.Text &= vbCrLf & vbCrLf & reste_line_FDR
                        End If
                        ' The file is closed as soon as the target record is found, before the
                        ' highlighting work begins.
                        FileClose(1)
                        ' Commas become the Arabic comma in both boxes, as RechNormale and
                        ' RechMulti do for their first result.
                        rtbxFullTextArret.Text = Replace(rtbxFullTextArret.Text, ",", "،")
                        rtbxBoldArret.Text = Replace(rtbxBoldArret.Text, ",", "،")
                        ' A term from the filter box or list comes first: it is marked in both
                        ' boxes, and the first hit in each is sought. Otherwise a summary term set
                        ' by RechMulti is marked in the heading box only. Nothing is marked when
                        ' both terms are Nothing.
                        If derStrAChercherInBahsDimn <> Nothing Then
                            RechStrInRtbx(derStrAChercherInBahsDimn, rtbxBoldArret)
                            RechStrInRtbx(derStrAChercherInBahsDimn, rtbxFullTextArret)
                            RechFirstStrInRtbx(derStrAChercherInBahsDimn, rtbxBoldArret)
                            RechFirstStrInRtbx(derStrAChercherInBahsDimn, rtbxFullTextArret)
                        ElseIf derStrAChercherInMoulakhasYahtawi <> Nothing Then
                            RechStrInRtbx(derStrAChercherInMoulakhasYahtawi, rtbxBoldArret)
                            RechFirstStrInRtbx(derStrAChercherInMoulakhasYahtawi, rtbxBoldArret)
                        End If
                        Cursor.Current = Cursors.Default
                        Exit Do
                    End If
                Loop
                FileClose(1)
            End If
        Catch ex As Exception
            ' Closing number 1 here frees it for the other readers on this form even when the read
            ' failed midway.
            FileClose(1)
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass btnIncrement_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of btnIncrement_Click for the previous result. The displayed number must be above 1
    ''' and at most the total. With 4 shown, the target is 3, and the scan again starts at the first
    ''' record.
    ''' </summary>
    Private Sub btnDecrement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDecrement.Click
        Try
            Dim fso = CreateObject("scripting.filesystemobject")
            If Val(tbxCiffreArretDisplayed.Text) > 1 And Val(tbxCiffreArretDisplayed.Text) <= Val(lblCiffreArretsTotaux.Text) Then
                Cursor.Current = Cursors.WaitCursor
                Dim CptrResultats As Int16 = Val(tbxCiffreArretDisplayed.Text) - 1
                tbxCiffreArretDisplayed.Text = CptrResultats.ToString
                Dim titre_line_FDR As String
                Dim reste_line_FDR As String
                Dim numero_line_FDR As String
                Dim compteur As Int16
                Dim TnR As String
                FileOpen(1, FileDeResultats, OpenMode.Input)
                Do Until EOF(1)
                    titre_line_FDR = LineInput(1)
                    reste_line_FDR = LineInput(1)
                    numero_line_FDR = LineInput(1)
                    compteur = compteur + 1
                    If compteur = CptrResultats Then
                        TnR = Replace(titre_line_FDR, "---", vbNewLine)
                        tbxBoldArret.Text = TnR
                        tbxNumArret.Text = jodecrypt(numero_line_FDR)
                        rtbxBoldArret.Text = TnR
                        If fso.fileexists("C:\Windows\xlldc\docs\" & jodecrypt(numero_line_FDR)) Then
                            rtbxFullTextArret.Text = IO.File.ReadAllText("C:\Windows\xlldc\docs\" & jodecrypt(numero_line_FDR), System.Text.Encoding.Default)
                            rtbxFullTextArret.Text &= vbCrLf & vbCrLf & reste_line_FDR
                        End If
                        FileClose(1)
                        rtbxFullTextArret.Text = Replace(rtbxFullTextArret.Text, ",", "،")
                        rtbxBoldArret.Text = Replace(rtbxBoldArret.Text, ",", "،")
                        If derStrAChercherInBahsDimn <> Nothing Then
                            RechStrInRtbx(derStrAChercherInBahsDimn, rtbxBoldArret)
                            RechStrInRtbx(derStrAChercherInBahsDimn, rtbxFullTextArret)
                            RechFirstStrInRtbx(derStrAChercherInBahsDimn, rtbxBoldArret)
                            RechFirstStrInRtbx(derStrAChercherInBahsDimn, rtbxFullTextArret)
                        ElseIf derStrAChercherInMoulakhasYahtawi <> Nothing Then
                            RechStrInRtbx(derStrAChercherInMoulakhasYahtawi, rtbxBoldArret)
                            RechFirstStrInRtbx(derStrAChercherInMoulakhasYahtawi, rtbxBoldArret)
                        End If
                        Cursor.Current = Cursors.Default
                        Exit Do
                    End If
                Loop
                FileClose(1)
            End If
        Catch ex As Exception
            FileClose(1)
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass btnDecrement_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by btnRetour and btnPrint through its Handles clause. sender is late-bound, and On
    ''' Error Resume Next ignores a sender without a BackColor.
    ''' </summary>
    Private Sub btnRetour_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRetour.MouseEnter, btnPrint.MouseEnter
        On Error Resume Next
        sender.backcolor = Color.PaleGoldenrod
    End Sub
    ''' <summary>
    ''' Restores, for the same two buttons, the resting colour that btnRetour_MouseEnter replaced on
    ''' hover.
    ''' </summary>
    Private Sub btnRetour_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRetour.MouseLeave, btnPrint.MouseLeave
        On Error Resume Next
        sender.backcolor = Color.LemonChiffon
    End Sub

    ''' <summary>
    ''' Closing this form ends with ByeBye, after the wait cursor is set and the form is hidden.
    ''' </summary>
    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Cursor = Cursors.WaitCursor
        Me.Hide()
        ByeBye()
    End Sub

    ''' <summary>
    ''' Right and Left arrows call the navigation handlers directly, so the same range checks apply.
    ''' The KeyEventArgs is passed where those handlers take EventArgs.
    ''' </summary>
    Private Sub Form3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Right Then
            btnIncrement_Click(sender, e)
        End If
        If e.KeyCode = Keys.Left Then
            btnDecrement_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Adjusts the layout to the primary screen. Below 1280 pixels wide, the form loses 30 pixels,
    ''' and the panel, bookmark list and bookmark search box get fixed sizes that depend on
    ''' Form3AsBookmark. Below 700 pixels of working-area height, the form loses 60 pixels, and the
    ''' text box, buttons and filter controls move up by 143 or 140 pixels. On Error Resume Next
    ''' lets the rest run if one control fails.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Dim resolution As String
        Dim area As Rectangle = Screen.PrimaryScreen.Bounds()
        If area.Width < 1280 Then
            Me.Width = Me.Width - 30
            If Form3AsBookmark = False Then
                Panel1.Width = 752
                lbxBookmarks.Width = 300
                GbxRechInBookmarks.Left = 727
            Else
                Panel1.Width = 572
                lbxBookmarks.Width = 370
                GbxRechInBookmarks.Left = 707
            End If
        End If
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        lblNbrResInC.Visible = False
        ' The height test uses the working area, which leaves out the taskbar, while the width
        ' test used the full screen bounds. The height goes through a string and Val, which gives
        ' back the same number.
        area = Screen.PrimaryScreen.WorkingArea
        resolution = area.Size.Height.ToString
        Dim varTry As String = resolution
        If Val(varTry) < 700 Then
            Me.Height = Me.Height - 60
            Panel1.Height = 332
            rtbxFullTextArret.Height -= 120
            btnPrint.Top -= 143
            btnSaveAsPdf.Top -= 143
            btnRetour.Top -= 143
            btnSaveBookmark.Top -= 143
            lbxBahsDimn.Top -= 140
            btnBahsDimn.Top -= 140
            tbxBahsDimn.Top -= 140
            lbxBookmarks.Height -= 140
        End If
    End Sub

    ''' <summary>
    ''' Runs the single-subject search. Every action button is disabled during the scan. The count
    ''' label is refreshed on each match, so it climbs while the scan runs. The first match fills
    ''' the boxes at once.
    ''' </summary>
    Sub RechNormale()
        Try
            Dim Articles As Int16
            lblElementsRecherche.Text = "...... Searching ......"
            btnPrint.Enabled = False
            btnSaveAsPdf.Enabled = False
            btnRetour.Enabled = False
            btnBahsDimn.Enabled = False
            btnSaveBookmark.Enabled = False
            Dim fso = CreateObject("scripting.filesystemobject")
            FileDeResultats = "C:\Windows\Temp\mshmlktjwmm.txt"
            ' The file is opened for Append, so records are added after whatever the file already
            ' holds.
            FileOpen(2, FileDeResultats, OpenMode.Append)
            ' collSumFile holds four entries per decision: subjects, judges, heading and encoded name.
            ' Its Count must be a multiple of 4; otherwise i+3 runs past the end and the Catch
            ' reports it.
            For i = 0 To collSumFile.Count - 1 Step 4
                Dim sujets_line As String = collSumFile(i)
                Dim juges_line As String = collSumFile(i + 1)
                Dim titre_line As String = collSumFile(i + 2)
                Dim arret_crypted As String = collSumFile(i + 3)
                Dim ligneVide As String
                ' Subjects sit between "@" signs in sujets_line, as in "@X@Y@". Option Compare Text
                ' makes Like ignore case. "[", "?", "*" and "#" typed in SujetAChercher go in
                ' brackets, so Like takes them as themselves.
                If sujets_line Like "*@" & LikeLiteral(SujetAChercher) & "@*" Then
                    Articles = Articles + 1
                    lblMin.Text = "عدد الأحكام:"
                    lblCiffreArretsTotaux.Text = Articles.ToString
                    lblCiffreArretsTotaux.Refresh()
                    ' Writes the heading, an empty trailing text and the encoded name, the three
                    ' fields that the readers take, so nothing is appended after the body.
                    PrintLine(2, titre_line)
                    PrintLine(2, ligneVide)
                    PrintLine(2, arret_crypted)
                    ' Only the first match is loaded into the boxes. Later matches go only to the
                    ' file, where the navigation buttons reach them.
                    If Articles = 1 Then
                        Dim tbxBoldArretText As String = Replace(titre_line, "---", vbNewLine)
                        tbxBoldArret.Text = tbxBoldArretText
                        rtbxBoldArret.Text = tbxBoldArretText
                        Dim IdentifArret As String = jodecrypt(arret_crypted)
                        tbxNumArret.Text = IdentifArret
                        If fso.fileexists("C:\Windows\xlldc\docs\" & IdentifArret) Then
                            rtbxFullTextArret.Text = IO.File.ReadAllText("C:\Windows\xlldc\docs\" & IdentifArret, System.Text.Encoding.Default)
                            rtbxFullTextArret.Text &= vbCrLf & vbCrLf & ligneVide
                        End If
                    End If
                End If
            Next
            FileClose(2)
            ' TotauxSujets entries have the form "subject@text". For each entry whose subject
            ' equals SujetAChercher, the text after the first "@" is appended to
            ' lblResInFullVersion, so two such entries add both texts.
            For Each key As String In Module3.TotauxSujets
                Dim strTabCol() As String = key.Split(New Char() {"@"})
                If strTabCol(0) = SujetAChercher Then
                    lblResInFullVersion.Text &= strTabCol(1)
                End If
            Next
            ' With no match, only btnRetour is enabled again; the other buttons stay disabled, and
            ' the cursor is reset before leaving.
            If Articles = 0 Then
                lblElementsRecherche.Text = ""
                MsgBox("لا يوجد احكام لهذا البحث", MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
                btnRetour.Enabled = True
                Cursor.Current = Cursors.Default
                Exit Sub
            Else
                ' The "comptage" in this name selects the counting branch of
                ' FormatAndSlideAnnonce. If the worker is still busy with an earlier announcement,
                ' this one is skipped.
                fichierAnnonce = "comptagesujetsDFT"
                If Not BackgroundWorker2.IsBusy Then
                    BackgroundWorker2.RunWorkerAsync(fichierAnnonce)
                End If
            End If
            rtbxFullTextArret.Text = Replace(rtbxFullTextArret.Text, ",", "،")
            rtbxBoldArret.Text = Replace(rtbxBoldArret.Text, ",", "،")
            Dim ElemRech As String
            ' The placeholder year text means no year was chosen, so only subject and court go
            ' into the summary. With a chosen year "X", the label ends with " - X".
            If AnneeAChercher = "اختيار السنة" Then
                ElemRech = ""
            Else
                ElemRech = " - " & AnneeAChercher
            End If
            lblElementsRecherche.Text = "عناصر البحث:  " & SujetAChercher & " - " & TribunalAChercher & ElemRech
            ' Saved for the first filter, which adds it as item 0 of lbxBahsDimn.
            ElemRechPourBahsDimn = SujetAChercher & " - " & TribunalAChercher & ElemRech
            lblNbrArretsTrouves.Text = "عدد الأحكام لهذا البحث: " & CStr(Articles)
            btnPrint.Enabled = True
            If WordOlderThan12 = True Then
                btnSaveAsPdf.Enabled = False
            Else
                btnSaveAsPdf.Enabled = True
            End If
            btnRetour.Enabled = True
            btnBahsDimn.Enabled = True
            btnSaveBookmark.Enabled = True
            tbxCiffreArretDisplayed.Text = "1"
            lblMin.Text = "من"
            lblCiffreArretsTotaux.Text = Articles.ToString
            lblNbrResInC.Visible = False
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass RechNormale", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the multi-criteria search. SujetMultiAChercher is split on "+", collSumFile is scanned
    ''' once per subject, and every pass appends to one results file. "A+B" gives two passes. An
    ''' empty string gives a single pass with an empty subject, which matches any subject. A match
    ''' must also hold JugeAChercher between "@" signs in juges_line, and the count runs across all
    ''' passes.
    ''' </summary>
    Sub RechMulti()
        Try
            Dim Articles As Int16
            Dim strSujetsMultiAChercher() As String
            lblElementsRecherche.Text = "...... Searching ......"
            btnPrint.Enabled = False
            btnSaveAsPdf.Enabled = False
            btnRetour.Enabled = False
            btnBahsDimn.Enabled = False
            btnSaveBookmark.Enabled = False
            Dim fso = CreateObject("scripting.filesystemobject")
            Dim tmpFile As String = "C:\Windows\Temp\mshmlktjwmm.txt"
            ' Deleting the file before the passes keeps the records of an earlier search out of
            ' the appended results.
            If fso.fileexists(tmpFile) Then
                fso.deletefile(tmpFile)
            End If
            strSujetsMultiAChercher = Split(SujetMultiAChercher, "+")
            Dim LISTE_Mono As String = ""
            For nSujet As Int16 = 0 To UBound(strSujetsMultiAChercher)
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm.txt"
                ' Reopened in Append mode on each pass and closed after it, so later passes add to
                ' the same file.
                FileOpen(2, FileDeResultats, OpenMode.Append)
                For i = 0 To collSumFile.Count - 1 Step 4
                    Dim sujets_line As String = collSumFile(i)
                    Dim juges_line As String = collSumFile(i + 1)
                    Dim titre_line As String = collSumFile(i + 2)
                    Dim arret_crypted As String = collSumFile(i + 3)
                    Dim ligneVide As String
                    ' Each pass keeps the judge's decisions on its subject (any subject when none was
                    ' chosen); LISTE_Mono keeps a decision on two chosen subjects from being
                    ' written twice.
                    If (strSujetsMultiAChercher(nSujet) = "" Or sujets_line Like "*@" & strSujetsMultiAChercher(nSujet) & "@*") And juges_line Like "*@" & JugeAChercher & "@*" And Not LISTE_Mono.Contains("@" & jodecrypt(arret_crypted)) Then
                        Articles = Articles + 1
                        lblMin.Text = "عدد الأحكام:"
                        lblCiffreArretsTotaux.Text = Articles.ToString
                        lblCiffreArretsTotaux.Refresh()
                        ' The "@" prefix lets the Contains test look for "@name" among the names
                        ' already written.
                        LISTE_Mono &= "@" & jodecrypt(arret_crypted)
                        PrintLine(2, titre_line)
                        PrintLine(2, ligneVide)
                        PrintLine(2, arret_crypted)
                        If Articles = 1 Then
                            Dim tbxBoldArretText As String = Replace(titre_line, "---", vbNewLine)
                            tbxBoldArret.Text = tbxBoldArretText
                            rtbxBoldArret.Text = tbxBoldArretText
                            Dim IdentifArret As String = jodecrypt(arret_crypted)
                            tbxNumArret.Text = IdentifArret
                            If fso.fileexists("C:\Windows\xlldc\docs\" & IdentifArret) Then
                                rtbxFullTextArret.Text = IO.File.ReadAllText("C:\Windows\xlldc\docs\" & IdentifArret, System.Text.Encoding.Default)
                                rtbxFullTextArret.Text &= vbCrLf & vbCrLf & ligneVide
                            End If
                            ' Only on the first match: the summary term is marked in the heading
                            ' box and kept in derStrAChercherInMoulakhasYahtawi, so later
                            ' navigation marks it there too. The term takes no part in choosing
                            ' the records.
                            If ResumeContientAChercher <> "" Then
                                RechStrInRtbx(ResumeContientAChercher, rtbxBoldArret)
                                derStrAChercherInMoulakhasYahtawi = ResumeContientAChercher
                            End If
                        End If
                    End If
                Next
                FileClose(2)
            Next
            For Each key As String In Module3.TotauxJuges
                Dim strTabCol() As String = key.Split(New Char() {"@"})
                If strTabCol(0) = JugeAChercher Then
                    lblResInFullVersion.Text &= strTabCol(1)
                End If
            Next
            ' With no match, the search globals are set back to their placeholder values, and the
            ' buttons other than btnRetour stay disabled.
            If Articles = 0 Then
                lblElementsRecherche.Text = ""
                btnRetour.Enabled = True
                JugeAChercher = "كل القضاة"
                AnneeDepartAChercher = "من:"
                AnneeArriveeAChercher = "الى:"
                ResumeContientAChercher = ""
                SujetMultiAChercher = ""
                NumArretAChercher = ""
                Cursor.Current = Cursors.Default
                Exit Sub
            Else
                ' The count announcement needs a subject. The first one is copied into
                ' SujetAChercher, which the counting branch of FormatAndSlideAnnonce compares line
                ' by line. With no subject, no announcement is shown.
                If Not strSujetsMultiAChercher(0) = "" Then
                    SujetAChercher = strSujetsMultiAChercher(0)
                    fichierAnnonce = "comptagesujetsDFT"
                    If Not BackgroundWorker2.IsBusy Then
                        BackgroundWorker2.RunWorkerAsync(fichierAnnonce)
                    End If
                End If
            End If
            rtbxFullTextArret.Text = Replace(rtbxFullTextArret.Text, ",", "،")
            rtbxBoldArret.Text = Replace(rtbxBoldArret.Text, ",", "،")
            Dim Crit As String
            ' Builds the criteria summary from the values that differ from their placeholders.
            ' With subjects "A+B", judge "J", no number and years "S" and "E", Crit is "A+B - J -
            ' S-E".
            If SujetMultiAChercher <> "" Then
                Crit = SujetMultiAChercher & " - "
            Else
                Crit = ""
            End If
            If NumArretAChercher <> "" Then
                Crit &= "قرار رقم " & NumArretAChercher & " - "
            End If
            If JugeAChercher <> "كل القضاة" Then
                Crit &= JugeAChercher & " - "
            End If
            If AnneeDepartAChercher <> "من:" Then
                Crit &= AnneeDepartAChercher & "-" & AnneeArriveeAChercher
            End If
            lblElementsRecherche.Text = "عناصر البحث:  " & Crit
            ElemRechPourBahsDimn = Crit
            lblNbrArretsTrouves.Text = "عدد الأحكام لهذا البحث: " & CStr(Articles)
            tbxCiffreArretDisplayed.Text = "1"
            lblCiffreArretsTotaux.Text = Articles.ToString
            btnPrint.Enabled = True
            If WordOlderThan12 = True Then
                btnSaveAsPdf.Enabled = False
            Else
                btnSaveAsPdf.Enabled = True
            End If
            btnRetour.Enabled = True
            btnBahsDimn.Enabled = True
            btnSaveBookmark.Enabled = True
            tbxCiffreArretDisplayed.Text = "1"
            lblMin.Text = "من"
            lblCiffreArretsTotaux.Text = Articles.ToString
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass RechMulti", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a law article from a decision's text. A double-click selects a word. An ordinal word
    ''' in the Select Case gives its number, from 1 to 10. Any other word, with each "و" removed,
    ''' goes through Val, so "12" gives 12 and plain text gives 0. A zero number, or a selection
    ''' within the first 25 characters, shows nothing. The Catch is empty, so failures show nothing
    ''' either.
    ''' </summary>
    Private Sub rtbxFullTextArret_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbxFullTextArret.DoubleClick, rtbxBoldArret.DoubleClick
        Try
            Dim AddedToArticle As Integer
            Dim txtbox As RichTextBox = sender
            Dim Words As String = Trim(txtbox.SelectedText)
            Dim parag1 As Integer = txtbox.SelectionStart
            Select Case Words
                Case "الأولى"
                    AddedToArticle = 1
                Case "الاولى"
                    AddedToArticle = 1
                Case "الثانية"
                    AddedToArticle = 2
                Case "الثالثة"
                    AddedToArticle = 3
                Case "الرابعة"
                    AddedToArticle = 4
                Case "الخامسة"
                    AddedToArticle = 5
                Case "السادسة"
                    AddedToArticle = 6
                Case "السابعة"
                    AddedToArticle = 7
                Case "الثامنة"
                    AddedToArticle = 8
                Case "التاسعة"
                    AddedToArticle = 9
                Case "العاشرة"
                    AddedToArticle = 10
                Case Else
                    Words = Words.Replace("و", "")
                    AddedToArticle = Val(Words)
            End Select
            If IsNumeric(AddedToArticle) = True And AddedToArticle <> Nothing And parag1 > 25 Then
                ' paragraph1 is the window from 25 characters before the selection to 25 after it,
                ' cut at the end of the text. With the selection at 100 in a 110-character text,
                ' 100+25 exceeds 110, so it is Substring(75, 35), the last 35 characters.
                Dim paragraph1 As String
                If parag1 + 25 > txtbox.Text.Length Then
                    paragraph1 = txtbox.Text.Substring(parag1 - 25, txtbox.Text.Length - parag1 + 25)
                Else
                    paragraph1 = txtbox.Text.Substring(parag1 - 25, 50)
                End If
                Dim paragraph2 As String
                ' paragraph2 starts after skipping as many characters as the number has digits. It
                ' runs 70 characters, or to one before the end when fewer remain. With the
                ' selection at 100, the number 12 and a length of 110, longtext is 8, so 7
                ' characters are taken.
                Dim longtext As Integer = txtbox.Text.Length - (parag1 + AddedToArticle.ToString.Length)
                Dim longueurParagraph2 As Integer
                If longtext <= 70 Then
                    longueurParagraph2 = longtext - 1
                Else
                    longueurParagraph2 = 70
                End If
                paragraph2 = txtbox.Text.Substring(parag1 + AddedToArticle.ToString.Length, longueurParagraph2)
                Dim LOI_LawArticle As String
                Dim MY_LawArticle As String
                Dim QUEL_NUM_Article As String
                Dim TEXT_Article As String
                Dim TITRE_LawArticle As String
                ' Only a window that contains one of the four article words in the Like patterns
                ' goes on. The law is then named by what follows the number, in paragraph2.
                If paragraph1 Like "*مادة*" Or paragraph1 Like "*مواد*" Or paragraph1 Like "*مادتان*" Or paragraph1 Like "*مادتين*" Then
                    ' The lookup needs both isAboT and isAboT2. isAboT alone, or neither flag,
                    ' gives a subscription message, and isAboT False with isAboT2 True shows
                    ' nothing.
                    If isAboT = True And isAboT2 = True Then
                        Dim CollLoisMarkaz As New ArrayList
                        Dim IsLoiCommerceMaritime As Boolean
                        ' Each collDeclinaisons entry lists the names of one law separated by "@";
                        ' the first name is the one matched against textesLois. A name at position 0 of
                        ' paragraph2 is not counted, because the test is Pos > 0.
                        For Each key As String In collDeclinaisons
                            Dim strTabCol() As String = key.Split(New Char() {"@"})
                            For Each loi As String In strTabCol
                                loi = loi.Replace("@", "")
                                Dim Pos = paragraph2.IndexOf(loi)
                                If Pos > 0 Then
                                    Dim loimarkaz = strTabCol(0)
                                    If loimarkaz = "التجارة البحرية" Then
                                        IsLoiCommerceMaritime = True
                                    End If
                                    ' Each hit is stored as "position@law", with the position
                                    ' padded to three digits, so "007@X" sorts before "012@Y" as
                                    ' text. The law tested in the If above wins over nearer laws
                                    ' when it appears anywhere in the window.
                                    CollLoisMarkaz.Add(Format(Pos, "000") & "@" & loimarkaz)
                                End If
                            Next
                        Next
                        If CollLoisMarkaz.Count > 0 Then
                            If IsLoiCommerceMaritime = True Then
                                LOI_LawArticle = "التجارة البحرية"
                            Else
                                ' Otherwise the "position@law" strings, the position padded to
                                ' three digits, are sorted, and the law of the nearest is taken.
                                CollLoisMarkaz.Sort()
                                Dim strTabColSort() As String = Split(CollLoisMarkaz.Item(0), "@")
                                LOI_LawArticle = strTabColSort(1)
                            End If
                        End If
                        If LOI_LawArticle <> "" Then
                            ' textesLois is read as one flat list. A line starting with "ووو" names the
                            ' law for the lines after it. "المادة N:" starts article N, and the
                            ' lines after it are appended until the next line starting with
                            ' "المادة ".
                            For Each myLine As String In textesLois
                                If myLine.StartsWith("ووو") Then
                                    MY_LawArticle = myLine.Replace("ووو", "")
                                Else
                                    ' A later line for the same number under the same law starts
                                    ' TEXT_Article again, so the last such article in textesLois
                                    ' is the one shown.
                                    If myLine.StartsWith("المادة " & AddedToArticle.ToString & ":") And MY_LawArticle = LOI_LawArticle Then
                                        QUEL_NUM_Article = AddedToArticle.ToString
                                        TITRE_LawArticle = "قانون " & MY_LawArticle
                                        TEXT_Article = myLine
                                    ElseIf myLine.StartsWith("المادة ") And Not myLine.StartsWith("المادة " & AddedToArticle.ToString & ":") Then
                                        ' Any other article heading resets QUEL_NUM_Article, which
                                        ' stops lines from being appended. A new law line also
                                        ' stops appends, since MY_LawArticle then differs.
                                        QUEL_NUM_Article = "0"
                                    ElseIf Not myLine.StartsWith("المادة ") And MY_LawArticle = LOI_LawArticle And QUEL_NUM_Article = AddedToArticle.ToString Then
                                        TEXT_Article &= vbCrLf & myLine
                                    End If
                                End If
                            Next
                            ' An article is shown only if both its law title and its text were
                            ' found. HasNotRenewed set to True gives a message instead of
                            ' FrmLawArticle.
                            If TITRE_LawArticle <> "" And TEXT_Article <> "" Then
                                If HasNotRenewed = False Then
                                    FrmLawArticle.tbxMada.Text = ""
                                    FrmLawArticle.lblLoiEtNumero.Text = TITRE_LawArticle
                                    FrmLawArticle.rtbxTexteArticle.Text = TEXT_Article
                                    FrmLawArticle.ShowDialog()
                                Else
                                    MsgBox("This feature is available only to subscribers to the latest update", MsgBoxStyle.Exclamation, "ِRentenor")
                                End If
                            End If
                        End If
                    ElseIf isAboT = True And isAboT2 = False Then
                        MsgBox("قراءة نص هذه المادة مخصّص للمشتركين بالإصدار الثاني من فهرس التشريع" & vbCrLf & vbCrLf & _
                               "للإشتراك الإتصال بالرقم 01-123456", MsgBoxStyle.MsgBoxRtlReading, "المرجع")
                    ElseIf isAboT = False And isAboT2 = False Then
                        MsgBox("قراءة نص هذه المادة مخصّص للمشتركين بفهرس التشريع" & vbCrLf & vbCrLf & _
                               "للإشتراك الإتصال بالرقم 01-123456", MsgBoxStyle.MsgBoxRtlReading, "المرجع")
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clearing the clipboard each time the full text gains focus drops whatever was copied before,
    ''' from this or any other program.
    ''' </summary>
    Private Sub rtbxFullTextArret_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbxFullTextArret.Enter
        Clipboard.Clear()
    End Sub
    Private Sub rtbxFullTextArret_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbxFullTextArret.KeyUp
        'To forbit copying more than one paragraph
        RestrictCopyingToOneParagraph()
    End Sub

    Private Sub rtbxFullTextArret_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtbxFullTextArret.MouseUp
        'To forbit copying more than one paragraph
        RestrictCopyingToOneParagraph()
    End Sub
    ''' <summary>
    ''' Filters the current results by a word or phrase of two or more characters and writes the
    ''' matches to the next numbered temp file. A record matches when its heading or trailing line
    ''' contains the term. Otherwise its full document is read from the docs folder and tested. The
    ''' first match fills the heading boxes during the scan; its full text is loaded only after both
    ''' files are closed.
    ''' </summary>
    Private Sub btnBahsDimn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBahsDimn.Click
        Try
            Dim Articles As Int16
            Dim titre_line_ToSearch As String
            Dim reste_line_ToSearch As String
            Dim arret_crypted_ToSearch As String
            Dim IdentifArret As String
            Dim resteArret As String
            Cursor.Current = Cursors.WaitCursor
            ' The trimmed term is written back to the box, so the checks below and the new list
            ' item see it without surrounding spaces.
            tbxBahsDimn.Text = Trim(tbxBahsDimn.Text)
            If tbxBahsDimn.Text = "" Then
                MsgBox("الرجاء ادخال كلمة او جملة", MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
                tbxBahsDimn.Focus()
                Cursor.Current = Cursors.Default
                Exit Sub
            End If
            If tbxBahsDimn.Text.Length = 1 Then
                MsgBox("الرجاء ادخال حرفين أو أكثر", MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
                tbxBahsDimn.Focus()
                Cursor.Current = Cursors.Default
                Exit Sub
            End If
            ' The item count picks the level. With 0 or 1 items, the base file is read into file
            ' 1; with n items from 2 to 4, file n-1 is read into file n. The first filter adds two
            ' items (the criteria summary and the term), so the second filter sees 2 and reads
            ' file 1 into file 2. Five or more items stop here, which allows four filter levels.
            If lbxBahsDimn.Items.Count >= 5 Then
                MsgBox("الحد الأقصى هو 4 مستويات في البحث الحرفي" & vbCrLf & _
                "يمكنك إزالة مواضيع هذا البحث" & vbCrLf & _
                "(right-click on the list box to delete topics)", MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
                tbxBahsDimn.Focus()
                Cursor.Current = Cursors.Default
                Exit Sub
            ElseIf lbxBahsDimn.Items.Count = 1 Then
                FileDeRecherche = "C:\Windows\Temp\mshmlktjwmm.txt"
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm1.txt"
            ElseIf lbxBahsDimn.Items.Count = 0 Then
                FileDeRecherche = "C:\Windows\Temp\mshmlktjwmm.txt"
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm1.txt"
            ElseIf lbxBahsDimn.Items.Count = 2 Then
                FileDeRecherche = "C:\Windows\Temp\mshmlktjwmm1.txt"
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm2.txt"
            ElseIf lbxBahsDimn.Items.Count = 3 Then
                FileDeRecherche = "C:\Windows\Temp\mshmlktjwmm2.txt"
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm3.txt"
            ElseIf lbxBahsDimn.Items.Count = 4 Then
                FileDeRecherche = "C:\Windows\Temp\mshmlktjwmm3.txt"
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm4.txt"
            ElseIf lbxBahsDimn.Items.Count = 5 Then
                FileDeRecherche = "C:\Windows\Temp\mshmlktjwmm4.txt"
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm5.txt"
            End If
            ' Only a click on btnBahsDimn keeps the term for highlighting during later navigation.
            ' Any other sender clears both terms.
            If sender Is btnBahsDimn Then
                derStrAChercherInBahsDimn = tbxBahsDimn.Text
                derStrAChercherInMoulakhasYahtawi = Nothing
            Else
                derStrAChercherInBahsDimn = Nothing
                derStrAChercherInMoulakhasYahtawi = Nothing
            End If
            gbxBahsDimn.Text = "... searching ..."
            gbxBahsDimn.Refresh()
            Dim fso = CreateObject("scripting.filesystemobject")
            FileOpen(1, FileDeRecherche, OpenMode.Input)
            ' In Append mode, records are added after anything the target file already holds.
            FileOpen(2, FileDeResultats, OpenMode.Append)
            Do Until EOF(1)
                titre_line_ToSearch = LineInput(1)
                reste_line_ToSearch = LineInput(1)
                arret_crypted_ToSearch = LineInput(1)
                ' Like with "*" on both sides tests for the term anywhere in the line, ignoring
                ' case.
                If titre_line_ToSearch Like "*" & tbxBahsDimn.Text & "*" Or reste_line_ToSearch Like "*" & tbxBahsDimn.Text & "*" Then
                    Articles = Articles + 1
                    gbxBahsDimn.Text = Articles.ToString
                    gbxBahsDimn.Refresh()
                    PrintLine(2, titre_line_ToSearch)
                    PrintLine(2, reste_line_ToSearch)
                    PrintLine(2, arret_crypted_ToSearch)
                    If Articles = 1 Then
                        Dim tbxBoldArretText As String = Replace(titre_line_ToSearch, "---", vbNewLine)
                        tbxBoldArret.Text = tbxBoldArretText
                        rtbxBoldArret.Text = tbxBoldArretText
                        tbxBoldArret.Refresh()
                        rtbxBoldArret.Refresh()
                        IdentifArret = jodecrypt(arret_crypted_ToSearch)
                        resteArret = reste_line_ToSearch
                    End If
                Else
                    ' The document is read for every record whose heading and trailing line miss
                    ' the term, so a filter over many results reads many files.
                    Dim DocumentText As String
                    DocumentText = IO.File.ReadAllText("C:\Windows\xlldc\docs\" & jodecrypt(arret_crypted_ToSearch), System.Text.Encoding.Default)
                    If DocumentText Like "*" & tbxBahsDimn.Text & "*" Then
                        Articles = Articles + 1
                        gbxBahsDimn.Text = Articles.ToString
                        gbxBahsDimn.Refresh()
                        PrintLine(2, titre_line_ToSearch)
                        PrintLine(2, reste_line_ToSearch)
                        PrintLine(2, arret_crypted_ToSearch)
                        If Articles = 1 Then
                            Dim tbxBoldArretText As String = Replace(titre_line_ToSearch, "---", vbNewLine)
                            tbxBoldArret.Text = tbxBoldArretText
                            rtbxBoldArret.Text = tbxBoldArretText
                            tbxBoldArret.Refresh()
                            rtbxBoldArret.Refresh()
                            IdentifArret = jodecrypt(arret_crypted_ToSearch)
                            resteArret = reste_line_ToSearch
                        End If
                    End If
                End If
            Loop
            FileClose(1)
            FileClose(2)
            ' With no match, FileDeResultats goes back to the source file, so the navigation
            ' buttons keep reading the level that was shown.
            If Articles = 0 Then
                FileDeResultats = FileDeRecherche
                MsgBox("لا يوجد احكام لهذا البحث", MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
                gbxBahsDimn.Text = "البحث ضمن هذا البحث عن:"
                tbxBahsDimn.Text = ""
                tbxBahsDimn.Focus()
                Cursor.Current = Cursors.Default
                Exit Sub
            Else
                gbxBahsDimn.Height = 173
                rtbxFullTextArret.Text = Replace(rtbxFullTextArret.Text, ",", "،")
                rtbxBoldArret.Text = Replace(rtbxBoldArret.Text, ",", "،")
                lbxBahsDimn.Visible = True
                ' Item 0 is the criteria summary of the base search, so index i in lbxBahsDimn
                ' matches the file that lbxBahsDimn_SelectedIndexChanged maps to it.
                If lbxBahsDimn.Items.Count < 6 Then
                    If lbxBahsDimn.Items.Count = 0 Then
                        lbxBahsDimn.Items.Add(ElemRechPourBahsDimn)
                        lbxBahsDimn.Items.Add(tbxBahsDimn.Text)
                    Else
                        lbxBahsDimn.Items.Add(tbxBahsDimn.Text)
                    End If
                End If
                If fso.fileexists("C:\Windows\xlldc\docs\" & IdentifArret) Then
                    rtbxFullTextArret.Text = IO.File.ReadAllText("C:\Windows\xlldc\docs\" & IdentifArret, System.Text.Encoding.Default)
                    rtbxFullTextArret.Text &= vbCrLf & vbCrLf & resteArret
                End If
                tbxNumArret.Text = IdentifArret
                ' Each level's term is added to the criteria label after " / ".
                lblElementsRecherche.Text = lblElementsRecherche.Text & " / " & tbxBahsDimn.Text
                lblElementsRecherche.Refresh()
                lblNbrArretsTrouves.Text = "عدد الأحكام لهذا البحث: " & CStr(Articles)
                lblNbrArretsTrouves.Refresh()
                tbxCiffreArretDisplayed.Text = "1"
                tbxCiffreArretDisplayed.Refresh()
                lblCiffreArretsTotaux.Text = Articles
                lblCiffreArretsTotaux.Refresh()
                gbxBahsDimn.Text = "البحث ضمن هذا البحث عن:"
                gbxBahsDimn.Refresh()
                If sender Is btnBahsDimn Then
                    RechStrInRtbx(tbxBahsDimn.Text, rtbxBoldArret)
                    RechStrInRtbx(tbxBahsDimn.Text, rtbxFullTextArret)
                    RechFirstStrInRtbx(tbxBahsDimn.Text, rtbxBoldArret)
                    RechFirstStrInRtbx(tbxBahsDimn.Text, rtbxFullTextArret)
                End If
                ' A term that holds the article word in the Contains call, or is a number alone,
                ' leads to the "Mawadi" announcement unless isAboBothMawadi is set. Any other term
                ' leads to "Harfi" unless isAboBothHarfi is set.
                If tbxBahsDimn.Text.Contains("مادة") Or IsNumeric(tbxBahsDimn.Text) Then
                    If isAboBothMawadi = False Then
                        fichierAnnonce = "Mawadi"
                        If Not BackgroundWorker2.IsBusy Then
                            BackgroundWorker2.RunWorkerAsync(fichierAnnonce)
                        End If
                    End If
                Else
                    If isAboBothHarfi = False Then
                        fichierAnnonce = "Harfi"
                        If Not BackgroundWorker2.IsBusy Then
                            BackgroundWorker2.RunWorkerAsync(fichierAnnonce)
                        End If
                    End If
                End If
            End If
            tbxBahsDimn.Text = ""
            gbxBahsDimn.Text = "البحث ضمن البحث عن:"
            ' Selecting the item just added raises lbxBahsDimn_SelectedIndexChanged. It rereads
            ' the newest level's file, recounts it and marks that item's term in both boxes.
            If lbxBahsDimn.Items.Count > 0 Then
                lbxBahsDimn.SetSelected(lbxBahsDimn.Items.Count - 1, True)
            End If
        Catch ex As Exception
            ' FileClose with both numbers releases whichever of the two files had been opened
            ' before the failure.
            FileClose(1, 2)
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass BtnBahsDimn_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the shown decision as a bookmark under a title the user types. The encoded number is
    ''' first compared with every stored bookmark. On a match, the title already used (the part
    ''' before separat) is shown and nothing is added. The trimmed title needs at least three
    ''' letters or digits: "ab!" counts 2 and is dropped, while "a1b" counts 3 and is kept. A
    ''' cancelled InputBox returns an empty string and adds nothing.
    ''' </summary>
    Private Sub btnSaveBookmark_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveBookmark.Click
        Try
            Dim countLetterOrDigit As Int16
            Dim bookmark As String
            Dim identifArretCrypted As String = jocrypt(tbxNumArret.Text)
            For Each savedBookmark As String In collBookmarks
                If savedBookmark Like "*" & identifArretCrypted & "*" Then
                    Dim strMSGtab() As String = Split(savedBookmark, separat)
                    Dim notice As String = "هذا الحكم محفوظ سابقا تحت عنوان" & vbCrLf & vbCrLf & strMSGtab(0)
                    MsgBox(notice, MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
                    Exit Sub
                End If
            Next
            bookmark = InputBox("إضافة ملاحظة الى هذا الحكم أو حفظه تحت العنوان التالي:", "3 to 500 characters allowed")
            bookmark = Trim(bookmark)
            For Each c As Char In bookmark
                If Char.IsLetterOrDigit(c) Then
                    countLetterOrDigit = countLetterOrDigit + 1
                End If
            Next
            If bookmark <> "" And countLetterOrDigit > 2 Then
                ' Stored as title, separat and encoded number, the layout that the bookmark list
                ' code splits into indexes 0 and 1. The new entry is not added to lbxBookmarks
                ' here.
                collBookmarks.Add(bookmark & separat & identifArretCrypted)
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass btnSaveBookmark_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub
    ''' <summary>
    ''' Switches the form to its bookmark view by hiding the navigation and filter controls.
    ''' btnRetour_Click tests btnSaveBookmark's visibility to tell the two views apart.
    ''' </summary>
    Sub HideControlsInBookmarksForm()
        On Error Resume Next
        btnIncrement.Hide()
        btnDecrement.Hide()
        lblMin.Hide()
        tbxCiffreArretDisplayed.Hide()
        lblCiffreArretsTotaux.Hide()
        lblNbrArretsTrouves.Hide()
        btnSaveBookmark.Hide()
        gbxBahsDimn.Hide()
        lblClickOnArticleNumber.Hide()
    End Sub
    ''' <summary>
    ''' Inverse of HideControlsInBookmarksForm, showing the same nine controls again. On Error
    ''' Resume Next lets the rest show if one fails.
    ''' </summary>
    Sub ShowControlsInBookmarksForm()
        On Error Resume Next
        btnIncrement.Show()
        btnDecrement.Show()
        lblMin.Show()
        tbxCiffreArretDisplayed.Show()
        lblCiffreArretsTotaux.Show()
        lblNbrArretsTrouves.Show()
        btnSaveBookmark.Show()
        gbxBahsDimn.Show()
        lblClickOnArticleNumber.Show()
    End Sub
    ''' <summary>
    ''' Delete goes through btnDelBookmark_Click, so with a filter typed it lists all bookmarks
    ''' instead of deleting.
    ''' </summary>
    Private Sub lbxBookmarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbxBookmarks.KeyDown
        If e.KeyCode = Keys.Delete Then
            btnDelBookmark_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Loads the chosen bookmark. lbxBookmarksH holds the encoded name at the same index as the
    ''' title in lbxBookmarks. collSumFile is scanned for the record whose decoded name matches,
    ''' which gives the heading and the document file.
    ''' </summary>
    Private Sub lbxBookmarks_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbxBookmarks.SelectedIndexChanged
        Try
            If lbxBookmarks.SelectedIndex > -1 Then
                Me.Cursor = Cursors.WaitCursor
                Dim SelectedArretCrypted As String = lbxBookmarksH.Items(lbxBookmarks.SelectedIndex)
                Dim fileName As String
                Dim ResInRTBX As String
                Dim DocumentText As String
                For i = 0 To collSumFile.Count - 1 Step 4
                    ResInRTBX = collSumFile(i + 2)
                    fileName = jodecrypt(collSumFile(i + 3))
                    If fileName = jodecrypt(SelectedArretCrypted) Then
                        rtbxBoldArret.Text = ResInRTBX
                        rtbxFullTextArret.Text = IO.File.ReadAllText("C:\Windows\xlldc\docs\" & fileName, System.Text.Encoding.Default)
                        rtbxFullTextArret.Text &= vbCrLf & vbCrLf & DocumentText
                        Dim Bookmark As String = lbxBookmarks.SelectedItem.ToString
                        ' Titles that contain "(Alert" carry words to mark. The part after the
                        ' first ":" is split on the separator in the Split call. For "X (Alert:
                        ' 'a' و 'b'", Mid gives " 'a' و 'b'" and the split gives " 'a" and "b'".
                        ' Removing the quotes and trimming leaves "a" and "b", each passed to
                        ' PutRtbxStrInBlue for both boxes.
                        If Not Bookmark.Contains("(Alert") Then
                            Exit For
                        End If
                        Dim Pos As Integer = Bookmark.IndexOf(":")
                        Dim AArengerTab As String = Mid(Bookmark, Pos + 2)
                        Dim GroupWords() As String = Split(AArengerTab, "' و '")
                        For k = 0 To GroupWords.Length - 1
                            GroupWords(k) = GroupWords(k).Replace("'", "")
                            GroupWords(k) = Trim(GroupWords(k))
                            PutRtbxStrInBlue(GroupWords(k), rtbxBoldArret)
                            PutRtbxStrInBlue(GroupWords(k), rtbxFullTextArret)
                        Next
                        Exit For
                    End If
                Next
            End If
            ' These buttons are enabled even when no item is selected.
            btnDelBookmark.Enabled = True
            btnChangeTitle.Enabled = True
            btnPrint.Enabled = True
            If WordOlderThan12 = True Then
                btnSaveAsPdf.Enabled = False
            Else
                btnSaveAsPdf.Enabled = True
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass lbxBookmarks:SelectedIndexChanged", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread started by btnRetour_Click. When xyz and ABC differ as numbers,
    ''' DongleIsStillPresent is called, and a False answer stops the whole program with End.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If Val(xyz) <> Val(ABC) Then
            If DongleIsStillPresent() = False Then
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a separate Word instance to read its Version, then quits it. The first two characters
    ''' go through Val: "16.0" gives 16, and "9.0" gives "9." and so 9. On failure the error is
    ''' reported and the function returns its default, 0.
    ''' </summary>
    Function GetWordVersion() As Integer
        Try
            Dim word As Microsoft.Office.Interop.Word.Application = CreateObject("Word.Application")
            Dim wordVersion As String = Strings.Left(word.Version.ToString, 2)
            word.Quit()
            word = Nothing
            GetWordVersion = Val(wordVersion)
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass GetWordVersion", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Function
    ''' <summary>
    ''' Copies the full text into a new document in a fresh Word instance and exports it as a PDF to
    ''' the desktop, named with a random number. Rnd is below 1, so Int(900000 × Rnd + 100000) runs
    ''' from 100000 to 999999, and the name always has six digits. The third argument of
    ''' ExportAsFixedFormat opens the PDF once it is written.
    ''' </summary>
    Private Sub btnSaveAsPdf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveAsPdf.Click
        Dim pdfNumberLong As Integer
        Dim pdfNumberString As String
        Dim doc As Microsoft.Office.Interop.Word.Document
        Dim texte As String
        Dim arange As Microsoft.Office.Interop.Word.Range
        Dim wordApp As Microsoft.Office.Interop.Word.Application
        Try
            wordApp = New Microsoft.Office.Interop.Word.Application
            doc = wordApp.Documents.Add
            texte = rtbxFullTextArret.Text
            arange = doc.Range(0, 0)
            arange.Text = texte
            Randomize()
            pdfNumberLong = Int((999999 - 100000 + 1) * Rnd() + 100000)
            doc.ExportAsFixedFormat(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Rentenor " & pdfNumberLong & ".pdf", _
                    Microsoft.Office.Interop.Word.WdExportFormat.wdExportFormatPDF, True, Microsoft.Office.Interop.Word.WdExportOptimizeFor.wdExportOptimizeForPrint, _
                    Microsoft.Office.Interop.Word.WdExportRange.wdExportAllDocument, 1, 1, Microsoft.Office.Interop.Word.WdExportItem.wdExportDocumentContent, _
                    False, True, Microsoft.Office.Interop.Word.WdExportCreateBookmarks.wdExportCreateNoBookmarks, _
                    True, True, False)
        Catch ex As Exception
            ' Any failure, from starting Word to writing the file, gives this same message.
            MsgBox("This feature needs MS Word with PDF installed.", MsgBoxStyle.OkOnly, "Rentenor")
        Finally
            ' Runs after success or failure. It quits only the Word started here, without saving
            ' its document, and leaves the user's other Word documents open.
            If wordApp IsNot Nothing Then wordApp.Quit(False)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles ForceArabic, the flag read by the KeyPress handlers of both search boxes.
    ''' GbxRechInBookmarks_DoubleClick toggles the same flag.
    ''' </summary>
    Private Sub gbxBahsDimn_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbxBahsDimn.DoubleClick
        On Error Resume Next
        If ForceArabic = True Then
            ForceArabic = False
        Else
            ForceArabic = True
        End If
    End Sub

    ''' <summary>
    ''' Filters bookmarks by a pattern anywhere in the stored string, so the encoded number after
    ''' separat can match as well as the title. Both lists are rebuilt in step, but their indexes no
    ''' longer match collBookmarks, which is why ChangeBookmark and DeleteBookmark refuse to act
    ''' while this box holds text.
    ''' </summary>
    Private Sub BtnRechInBookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRechInBookmarks.Click
        Try
            If tbxRechinBookmarks.Text = "" Then
                Exit Sub
            End If
            If collBookmarks.Count = 0 Then
                Exit Sub
            End If
            rtbxBoldArret.Clear()
            rtbxFullTextArret.Clear()
            lbxBookmarks.Items.Clear()
            lbxBookmarksH.Items.Clear()
            For Each bookmark As String In collBookmarks
                If bookmark Like "*" & tbxRechinBookmarks.Text & "*" Then
                    Dim strBookmark() As String = Split(bookmark, separat)
                    lbxBookmarks.Items.Add(strBookmark(0))
                    lbxBookmarksH.Items.Add(strBookmark(1))
                End If
            Next
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass BtnRechInBookmarks_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' With ForceArabic set, each typed character is replaced by LatinToArabic's result before the
    ''' box takes it.
    ''' </summary>
    Private Sub tbxRechinBookmarks_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxRechinBookmarks.KeyPress
        If ForceArabic = True Then
            e.KeyChar = LatinToArabic(e.KeyChar)
        End If
    End Sub
    ''' <summary>
    ''' Emptying the filter box restores the full list from collBookmarks in stored order, so the
    ''' indexes match again.
    ''' </summary>
    Private Sub tbxRechinBookmarks_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxRechinBookmarks.KeyUp
        If tbxRechinBookmarks.Text = "" Then
            lbxBookmarks.Items.Clear()
            lbxBookmarksH.Items.Clear()
            For Each bookmark As String In collBookmarks
                Dim strBookmark() As String = Split(bookmark, separat)
                lbxBookmarks.Items.Add(strBookmark(0))
                lbxBookmarksH.Items.Add(strBookmark(1))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Reloads the level chosen in lbxBahsDimn: index 0 is the base results file, and index i is
    ''' the temp file numbered i. The whole file is read to count its records, the first record is
    ''' shown, and FileDeResultats now points at that file for navigation. The chosen item's text
    ''' becomes the highlight term, so for index 0 the criteria summary is what is searched for in
    ''' the boxes.
    ''' </summary>
    Private Sub lbxBahsDimn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbxBahsDimn.SelectedIndexChanged
        Try
            Dim cptrResEnC As Int16
            Dim IdentifArret As String
            Dim resteArret As String
            Me.Cursor = Cursors.WaitCursor
            If lbxBahsDimn.SelectedIndex = -1 Then
                Exit Sub
            ElseIf lbxBahsDimn.SelectedIndex = 0 Then
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm.txt"
            ElseIf lbxBahsDimn.SelectedIndex = 1 Then
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm1.txt"
            ElseIf lbxBahsDimn.SelectedIndex = 2 Then
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm2.txt"
            ElseIf lbxBahsDimn.SelectedIndex = 3 Then
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm3.txt"
            ElseIf lbxBahsDimn.SelectedIndex = 4 Then
                FileDeResultats = "C:\Windows\Temp\mshmlktjwmm4.txt"
            End If
            derStrAChercherInBahsDimn = CStr(lbxBahsDimn.SelectedItem)
            derStrAChercherInMoulakhasYahtawi = Nothing
            Dim titre_line_ToSearch As String
            Dim reste_line_ToSearch As String
            Dim arret_crypted_ToSearch As String
            FileOpen(1, FileDeResultats, OpenMode.Input)
            Do Until EOF(1)
                titre_line_ToSearch = LineInput(1)
                reste_line_ToSearch = LineInput(1)
                arret_crypted_ToSearch = LineInput(1)
                cptrResEnC = cptrResEnC + 1
                gbxBahsDimn.Text = cptrResEnC.ToString
                gbxBahsDimn.Refresh()
                If cptrResEnC = 1 Then
                    Dim tbxBoldArretText As String = Replace(titre_line_ToSearch, "---", vbNewLine)
                    tbxBoldArret.Text = tbxBoldArretText
                    rtbxBoldArret.Text = tbxBoldArretText
                    tbxBoldArret.Refresh()
                    rtbxBoldArret.Refresh()
                    IdentifArret = jodecrypt(arret_crypted_ToSearch)
                    resteArret = reste_line_ToSearch
                End If
            Loop
            FileClose(1)
            If System.IO.File.Exists("C:\Windows\xlldc\docs\" & IdentifArret) Then
                rtbxFullTextArret.Text = IO.File.ReadAllText("C:\Windows\xlldc\docs\" & IdentifArret, System.Text.Encoding.Default)
                rtbxFullTextArret.Text &= vbCrLf & vbCrLf & resteArret
            End If
            tbxNumArret.Text = IdentifArret
            lblElementsRecherche.Text = ""
            ' The label lists every level up to the chosen one; index 2 gives "  >>  summary  >>
            ' term1  >>  term2".
            For i As Integer = 0 To lbxBahsDimn.SelectedIndex
                lblElementsRecherche.Text &= "  >>  " & lbxBahsDimn.Items.Item(i)
            Next
            lblElementsRecherche.Refresh()
            lblNbrArretsTrouves.Text = "عدد الأحكام لهذا البحث: " & CStr(cptrResEnC)
            lblNbrArretsTrouves.Refresh()
            tbxCiffreArretDisplayed.Text = "1"
            tbxCiffreArretDisplayed.Refresh()
            lblCiffreArretsTotaux.Text = CStr(cptrResEnC)
            lblCiffreArretsTotaux.Refresh()
            Dim punctualStr As String = lbxBahsDimn.SelectedItem
            RechStrInRtbx(punctualStr, rtbxBoldArret)
            RechStrInRtbx(punctualStr, rtbxFullTextArret)
            RechFirstStrInRtbx(punctualStr, rtbxBoldArret)
            RechFirstStrInRtbx(punctualStr, rtbxFullTextArret)
            gbxBahsDimn.Text = "البحث ضمن البحث عن:"
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass LbxBahsDimn:SelectedIndexChanged", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub
    
    ''' <summary>
    ''' Same ForceArabic replacement as tbxRechinBookmarks_KeyPress, for the filter box.
    ''' </summary>
    Private Sub tbxBahsDimn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxBahsDimn.KeyPress
        If ForceArabic = True Then
            e.KeyChar = LatinToArabic(e.KeyChar)
        End If
    End Sub
    Private Sub tbxBahsDimn_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxBahsDimn.Leave
        On Error Resume Next
        tbxBahsDimn.Text.Trim()
    End Sub

    ''' <summary>
    ''' Hover colours for btnBahsDimn, different from the pair used by btnRetour and btnPrint.
    ''' </summary>
    Private Sub btnBahsDimn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBahsDimn.MouseEnter
        On Error Resume Next
        sender.backcolor = Color.DarkGray
    End Sub

    Private Sub btnBahsDimn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBahsDimn.MouseLeave
        On Error Resume Next
        sender.backcolor = Color.LightGray
    End Sub

    Private Sub ChangeBookmarkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeBookmarkToolStripMenuItem.Click
        ChangeBookmark()
    End Sub
    ''' <summary>
    ''' Renames the chosen bookmark. The list index is used directly as the collBookmarks index,
    ''' which holds only while the list shows every bookmark in stored order; hence the demand for
    ''' an empty filter box. The encoded number is kept and the title is replaced. The collection is
    ''' rebuilt through a Collection and copied back in order. An empty answer, including a
    ''' cancelled InputBox, changes nothing.
    ''' </summary>
    Sub ChangeBookmark()
        Try
            If lbxBookmarks.SelectedIndex > -1 Then
                If tbxRechinBookmarks.Text.Length = 0 Then
                    If lbxBookmarks.SelectedIndex <> -1 Then
                        Dim bookmark As Object = InputBox("تغيير الملاحظة أو العنوان كالتالي:", , lbxBookmarks.SelectedItem)
                        If bookmark.ToString <> "" Then
                            Dim selectedBookmarkIndex As Integer = lbxBookmarks.SelectedIndex
                            Dim selectedBookmark As String = lbxBookmarks.SelectedItem
                            Dim strBkmkH() As String = Split(collBookmarks(selectedBookmarkIndex), separat)
                            Dim BookmarkH = strBkmkH(0)
                            Dim identifArretCrypted As String = strBkmkH(1)
                            lbxBookmarks.Items.RemoveAt(selectedBookmarkIndex)
                            ' Removing and inserting at the same index keeps the list in step with
                            ' collBookmarks. lbxBookmarksH needs no change, since the encoded
                            ' number stays the same.
                            lbxBookmarks.Items.Insert(selectedBookmarkIndex, bookmark)
                            lbxBookmarks.SelectedIndex = selectedBookmarkIndex
                            Dim coll As New Collection
                            Dim nLoop As Integer = -1
                            For Each bookmarkEntry As String In collBookmarks
                                nLoop = nLoop + 1
                                If nLoop = selectedBookmarkIndex Then
                                    coll.Add(bookmark & separat & identifArretCrypted)
                                Else
                                    coll.Add(bookmarkEntry)
                                End If
                            Next
                            collBookmarks.Clear()
                            For Each bookmarkEntry As String In coll
                                collBookmarks.Add(bookmarkEntry)
                            Next
                        End If
                        Exit Sub
                    End If
                Else
                    MsgBox("الرجاء إفراغ مربّع" & _
                               vbCrLf & _
                               "'البحث عن ملاحظة أو حكم محفوظ'" & _
                               vbCrLf & _
                               "قبل تغيير الملاحظة أو الحكم المحفوظ", MsgBoxStyle.MsgBoxRight)
                End If
            Else
                MsgBox("الرجاء إختيار ملاحظة أو حكم محفوظ")
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass ChangeBookmark", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub
    Private Sub DeleteBookmarkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteBookmarkToolStripMenuItem.Click
        DeleteBookmark()
    End Sub
    ''' <summary>
    ''' Removes the same index from lbxBookmarks, lbxBookmarksH and collBookmarks, which must stay
    ''' aligned. As in ChangeBookmark, this holds only while the filter box is empty. The text boxes
    ''' are cleared, and the label shows the new count.
    ''' </summary>
    Sub DeleteBookmark()
        Try
            If lbxBookmarks.SelectedIndex > -1 Then
                If tbxRechinBookmarks.Text.Length = 0 Then
                    If lbxBookmarks.SelectedIndex <> -1 Then
                        Dim selectedBookmarkIndex As Integer = lbxBookmarks.SelectedIndex
                        If selectedBookmarkIndex > -1 Then
                            lbxBookmarks.Items.RemoveAt(selectedBookmarkIndex)
                            lbxBookmarksH.Items.RemoveAt(selectedBookmarkIndex)
                            collBookmarks.RemoveAt(selectedBookmarkIndex)
                            rtbxBoldArret.Text = ""
                            rtbxFullTextArret.Text = ""
                            lblElementsRecherche.Text = "عدد الملاحظات والأحكام المحفوظة:  " & collBookmarks.Count
                        End If
                        Exit Sub
                    End If
                Else
                    MsgBox("الرجاء إفراغ مربّع" & _
                               vbCrLf & _
                               "'البحث عن ملاحظة أو حكم محفوظ'" & _
                               vbCrLf & _
                               "قبل إزالة الملاحظة أو الحكم المحفوظ", MsgBoxStyle.MsgBoxRight)
                End If
            Else
                MsgBox("الرجاء إختيار ملاحظة أو حكم محفوظ")
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass DeleteBookmark", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps item 0 (the base search) and removes the rest from the end; with 4 items, indexes 3, 2
    ''' and 1 go. SetSelected(0) then reloads the base file through
    ''' lbxBahsDimn_SelectedIndexChanged, refilling the fields cleared here. With an empty list,
    ''' SetSelected throws and the Catch reports it. The selection is cleared first, so that
    ''' SetSelected(0) changes it, and raises the event, even when item 0 was chosen.
    ''' </summary>
    Private Sub DeleteStartingHereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteStartingHereToolStripMenuItem.Click
        Try
            For i As Int32 = lbxBahsDimn.Items.Count To 2 Step -1
                lbxBahsDimn.Items.RemoveAt(i - 1)
            Next
            DeleteSecondaryMomFiles()
            tbxCiffreArretDisplayed.Text = ""
            lblCiffreArretsTotaux.Text = ""
            rtbxBoldArret.Text = ""
            rtbxFullTextArret.Text = ""
            lblElementsRecherche.Text = ""
            lblNbrArretsTrouves.Text = ""
            tbxBahsDimn.Text = ""
            lbxBahsDimn.ClearSelected()
            lbxBahsDimn.SetSelected(0, True)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass DeleteStartingHereToolStripMenuItem_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' With a filter typed, the first click only restores the full list; the user must then choose
    ''' the item again and click a second time.
    ''' </summary>
    Private Sub btnChangeTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeTitle.Click
        If tbxRechinBookmarks.Text <> "" Then
            ListAllBookmarks()
        Else
            ChangeBookmark()
        End If
    End Sub

    Private Sub btnDelBookmark_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelBookmark.Click
        If tbxRechinBookmarks.Text <> "" Then
            ListAllBookmarks()
        Else
            DeleteBookmark()
        End If
    End Sub

    Private Sub btnDeleteSubTopics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSubTopics.Click
        DeleteStartingHereToolStripMenuItem_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Items 0 and 1 are enabled only when the filter box is empty, and item 2 only when it holds
    ''' text. ChangeBookmark and DeleteBookmark test the same condition.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If tbxRechinBookmarks.Text <> "" Then
            ContextMenuStrip1.Items(0).Enabled = False
            ContextMenuStrip1.Items(1).Enabled = False
            ContextMenuStrip1.Items(2).Enabled = True
        Else
            ContextMenuStrip1.Items(0).Enabled = True
            ContextMenuStrip1.Items(1).Enabled = True
            ContextMenuStrip1.Items(2).Enabled = False
        End If
    End Sub

    Private Sub العودةالىاللائحةالكاملةToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles العودةالىاللائحةالكاملةToolStripMenuItem.Click
        ListAllBookmarks()
    End Sub

    ''' <summary>
    ''' Clearing the filter box, when it held text, raises its TextChanged handler, which makes
    ''' BtnRechInBookmarks the accept button. Both lists are then refilled from collBookmarks in
    ''' order, with the title from index 0 and the encoded number from index 1 of each split.
    ''' </summary>
    Sub ListAllBookmarks()
        Try
            tbxRechinBookmarks.Text = ""
            If tbxRechinBookmarks.Text = "" Then
                lbxBookmarks.Items.Clear()
                lbxBookmarksH.Items.Clear()
                For Each bookmark As String In collBookmarks
                    Dim strBookmark() As String = Split(bookmark, separat)
                    lbxBookmarks.Items.Add(strBookmark(0))
                    lbxBookmarksH.Items.Add(strBookmark(1))
                Next
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass ListAllBookmarks", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    Private Sub GbxRechInBookmarks_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GbxRechInBookmarks.DoubleClick
        On Error Resume Next
        If ForceArabic = True Then
            ForceArabic = False
        Else
            ForceArabic = True
        End If
    End Sub

    ''' <summary>
    ''' Enter triggers the search of whichever box was edited last, since each box's TextChanged
    ''' handler sets the form's AcceptButton.
    ''' </summary>
    Private Sub tbxRechinBookmarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxRechinBookmarks.TextChanged
        Me.AcceptButton = BtnRechInBookmarks
    End Sub

    Private Sub tbxBahsDimn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxBahsDimn.TextChanged
        Me.AcceptButton = btnBahsDimn
    End Sub

    ''' <summary>
    ''' Invoke blocks this worker until FormatAndSlideAnnonce, slide included, finishes on the
    ''' form's thread. It passes the fichierAnnonce field rather than e.Argument; every
    ''' RunWorkerAsync call here passes that same field.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Invoke(New Action(Of Object)(AddressOf FormatAndSlideAnnonce), fichierAnnonce)
    End Sub

    ''' <summary>
    ''' Fills the announcement panel and slides it in. BackgroundWorker2 hands it to the form's own
    ''' thread, which owns the controls it sets.
    ''' </summary>
    Sub FormatAndSlideAnnonce(ByVal fichier)
        Try
            Dim DossierTemp As String = My.Computer.FileSystem.SpecialDirectories.Temp
            ' Branches are picked by substring. "Mawadi" and "Harfi" set fixed texts, and names
            ' that contain "comptage", such as "comptagesujetsDFT", show counts read from a file.
            ' Any other name does nothing.
            If fichier.ToString.Contains("Mawadi") Then
                rtbxAnnonce.Text = " برنامج 'الموادي' " & vbCrLf & vbCrLf & "يمكنكم إجراء بحث سريع وهادف عن مواد القوانين من خلال 'الموادي'،" & _
                " حيث يتمّ إختيار رقم مادة وإسم قانون، ويجري البحث عن كافة التسميات لهذا القانون، مهما إختلفت." & vbCrLf & _
                " يسمح البرنامج بالبحث في 'المرجع كساندر' أو في 'فهرس إجتهادات المحاكم' أو في الإثنين معاً."
                FormatStrInAnnonce("برنامج 'الموادي'", "Centered")
                FormatStrInAnnonce("برنامج 'الموادي'", "HighlightB")
                FormatStrInAnnonce("بحث سريع وهادف عن مواد القوانين", "Red")
                FormatStrInAnnonce("كافة التسميات لهذا القانون، مهما إختلفت", "Red")
                btnAnnouncement.Text = "أريد الإطّلاع على 'الموادي'"
                SlideAnnonceForm3()
            ElseIf fichier.ToString.Contains("Harfi") Then
                rtbxAnnonce.Text = " برنامج 'الحرفي' " & vbCrLf & vbCrLf & "يمكنكم إجراء بحث حرفي على كافة أحكام 'المرجع كساندر' مجتمعةً (الملخص والنص الكامل)" & _
                " من خلال 'الحرفي'. " & vbCrLf & "كما يمكنكم إجراء بحث حرفي على كامل محتويات 'فهرس إجتهادات المحاكم' من خلال 'الحرفي' الخاص به."
                FormatStrInAnnonce("برنامج 'الحرفي'", "Centered")
                FormatStrInAnnonce("برنامج 'الحرفي'", "HighlightB")
                FormatStrInAnnonce("كافة أحكام 'المرجع كساندر' مجتمعةً (الملخص والنص الكامل)", "Red")
                FormatStrInAnnonce("فهرس إجتهادات المحاكم", "Red")
                btnAnnouncement.Text = "أريد الإطّلاع على 'الحرفي'"
                SlideAnnonceForm3()
            ElseIf fichier.ToString.Contains("comptage") Then
                ' Each line of the counting file is read as comma-separated fields: the subject,
                ' then three counts in fields 1, 2 and 3. The first line whose subject equals
                ' SujetAChercher is used. A missing file, or no matching line, shows no
                ' announcement.
                Dim FichierComptage As String = DossierTemp & "/ListeDFTpourC.txt"
                If IO.File.Exists(FichierComptage) Then
                    Dim line As String
                    Dim NombreDFT As String
                    Dim NombreDF As String
                    Dim NombreComp As String
                    Dim SujetFinal As Boolean
                    ' File number 1 is also used by the other readers on this form, and
                    ' FileOpen raises an exception if that number is already open.
                    FileOpen(1, FichierComptage, OpenMode.Input)
                    While Not EOF(1)
                        line = LineInput(1)
                        Dim Tab_Num_Sujet() As String = Split(line, ",")
                        If Tab_Num_Sujet(0) = SujetAChercher Then
                            NombreDFT = Tab_Num_Sujet(1)
                            NombreDF = Tab_Num_Sujet(2)
                            NombreComp = Tab_Num_Sujet(3)
                            SujetFinal = True
                            Exit While
                        End If
                    End While
                    FileClose(1)
                    If SujetFinal = True Then
                        rtbxAnnonce.Text = "توجد نتائج أخرى لموضوع " & SujetAChercher & " في المجموعات التالية:" & vbCrLf & vbCrLf & _
                        "فهرس إجتهادات المحاكم: " & NombreDF & vbCrLf & _
                        "فهرس  التشريع  اللبناني: " & NombreComp & vbCrLf & _
                        "فهرس المؤلفات القانونية: " & NombreDFT
                        ' An empty button text makes btnAnnouncement_Click do nothing, so the
                        ' request button is inert when isAboDFT is True.
                        If isAboDFT = True Then
                            btnAnnouncement.Text = ""
                        Else
                            btnAnnouncement.Text = "أريد الإطّلاع على هذه المجموعات"
                        End If
                        ' The whole text is made red first; the later calls then mark the subject
                        ' in yellow and colour the first occurrence of each count.
                        FormatStrInAnnonce(rtbxAnnonce.Text, "Red")
                        FormatStrInAnnonce(SujetAChercher, "HighlightY")
                        FormatStrInAnnonce(NombreComp, "Red")
                        FormatStrInAnnonce(NombreDFT, "Red")
                        FormatStrInAnnonce(NombreDF, "Red")
                    Else
                        Exit Sub
                    End If
                    SlideAnnonceForm3()
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass FormatAndSlideAnnonce", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Starts left of the panel and moves right one pixel per step for 208 steps. The box ends at
    ''' −204 + 208 = 4 and the button at 6. The loop runs on the form's own thread.
    ''' </summary>
    Sub SlideAnnonceForm3()
        rtbxAnnonce.Left = -204
        btnAnnouncement.Left = -202
        For i As Long = 1 To 208
            rtbxAnnonce.Left += 1
            btnAnnouncement.Left += 1
            rtbxAnnonce.Refresh()
            btnAnnouncement.Refresh()
        Next
        rtbxAnnonce.Refresh()
    End Sub

    ''' <summary>
    ''' Formats the first occurrence in the announcement text. If the text is absent, Find returns
    ''' −1 and the format goes to whatever is already selected. The function always returns 0.
    ''' </summary>
    Function FormatStrInAnnonce(ByVal strAChercher As String, ByVal formatt As String) As Integer
        rtbxAnnonce.Find(strAChercher, 0, RichTextBoxFinds.None)
        ' Any other format name applies nothing and leaves the found text selected.
        Select Case formatt
            Case "HighlightY"
                rtbxAnnonce.SelectionBackColor = Color.Yellow
            Case "HighlightB"
                rtbxAnnonce.SelectionBackColor = Color.PaleTurquoise
            Case "Red"
                rtbxAnnonce.SelectionColor = Color.DarkRed
            Case "Centered"
                rtbxAnnonce.SelectionAlignment = HorizontalAlignment.Center
        End Select
    End Function

    ''' <summary>
    ''' Sends a request mail whose subject holds today's short date, the client code and the button
    ''' text. The button text is cleared first, so a second click does nothing until a new
    ''' announcement sets it. The message box comes before the mail, which is sent on this thread.
    ''' </summary>
    Private Sub btnAnnouncement_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnouncement.Click
        Dim sujetMail As String
        Try
            If btnAnnouncement.Text <> "" Then
                sujetMail = "URG (Cass) - " & Today.ToShortDateString & _
                " - " & CodeClient & " " & btnAnnouncement.Text
                Cursor.Current = Cursors.WaitCursor
                btnAnnouncement.Text = ""
                MsgBox("شكراً. الرجاء الأتصال بالشركة لتحديد موعد" & vbCrLf & _
                        "sales@vendor.example" & vbCrLf & _
                        "01-123456", MsgBoxStyle.MsgBoxRight, "Fennotra sarl")
                Cursor.Current = Cursors.Default
                EmailToMyGmail(sujetMail, "")
            End If
        Catch ex As Exception
            EmailToMyGmail("ERR on Cass proc. btnAnnouncement_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub


    Private Sub tbxCiffreArretDisplayed_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxCiffreArretDisplayed.KeyUp
        If Val(tbxCiffreArretDisplayed.Text) < 1 Or Val(tbxCiffreArretDisplayed.Text) > Val(lblCiffreArretsTotaux.Text) - 1 Then
            tbxCiffreArretDisplayed.Text = "1"
        ElseIf Not IsNumeric(tbxCiffreArretDisplayed.Text) Then
            tbxCiffreArretDisplayed.Text = "1"
        End If
        tbxCiffreArretDisplayed.Focus()
    End Sub
End Class
