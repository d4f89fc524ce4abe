' Maintenance form whose buttons work on the program's comma-delimited data files, some on the
' desktop and some under C:\lldc. The buttons merge the desktop summary file into the main one,
' check that each record's referenced file and list entries exist (and the reverse), write a file
' list and encrypted passwords, and finally build two release folders. The handlers share no
' fields; only the fixed paths and VB file numbers 1, 2 and 5 link them, and each handler opens
' and closes its own files within one click. Summary files are read as records of eight Input
' fields. btnUpdateFolders needs lldcpassC.idr, which btnCryptPass writes, and it renames
' ftidrMOM, which btnFileList and the MOM checks read, so it has to run after them.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Public Class frmStats

	Private Sub btnRetour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetour.Click
		' Errors are ignored, so a failure in creating or showing the next form leaves this form
		' hidden with nothing visible.
		On Error Resume Next
		Me.Hide()
		' A new form instance is created on each return rather than an earlier one being reused;
		' any value of OuSuisJe other than "inForm2" falls back to Form1.
		If OuSuisJe = "inForm1" Then
			Dim frm1 As New Form1
			frm1.Show()
		ElseIf OuSuisJe = "inForm2" Then
			Dim frm2 As New Form2
			frm2.Show()
		Else
			Dim frm1 As New Form1
			frm1.Show()
		End If
	End Sub

	Private Sub frmStats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
	End Sub

	Private Sub lblTarikhAkherHukm_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTarikhAkherHukm.DoubleClick
		' Toggles between fixed and resizable borders; if the form has any other border style, the
		' double-click does nothing.
		Select Case Me.FormBorderStyle
			Case FormBorderStyle.FixedSingle
				Me.FormBorderStyle = FormBorderStyle.Sizable
			Case FormBorderStyle.Sizable
				Me.FormBorderStyle = FormBorderStyle.FixedSingle
		End Select
	End Sub

	Private Sub btnFileCrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileCrypt.Click
		Dim ligne, ligne2, ligne3, ligne4, ligne5, ligne6, ligne7, ligne11 As String
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		Dim fso As Object = CreateObject("scripting.filesystemobject")
		' FileCrypt is given the plain desktop summary and the name of the output; the append
		' below only runs if that output then exists.
		If fso.fileexists(DeskTopFolderPath & "\lldcsumMOM.idr") Then
			FileCrypt(DeskTopFolderPath & "\lldcsumMOM.idr", DeskTopFolderPath & "\lldcsumcrypteMOM.idr")
		Else
			MsgBox(DeskTopFolderPath & "\lldcsumMOM.idr does not exist")
			Exit Sub
		End If
		If fso.fileexists(DeskTopFolderPath & "\lldcsumcrypteMOM.idr") Then
			' Each record is eight Input fields, and a file ending partway through a record raises
			' an error on the next Input. The fields are written back in the order they were read,
			' one per line, so the record layout is kept.
			FileOpen(1, DeskTopFolderPath & "\lldcsumcrypteMOM.idr", OpenMode.Input)
			' Append mode means running this twice adds the same records to lldcsum.idr twice.
			FileOpen(2, "C:\lldc\lldcsum.idr", OpenMode.Append)
			Do While Not EOF(1)
				Input(1, ligne11)
				Input(1, ligne7)
				Input(1, ligne6)
				Input(1, ligne2)
				Input(1, ligne3)
				Input(1, ligne4)
				Input(1, ligne)
				Input(1, ligne5)
				PrintLine(2, ligne11)
				PrintLine(2, ligne7)
				PrintLine(2, ligne6)
				PrintLine(2, ligne2)
				PrintLine(2, ligne3)
				PrintLine(2, ligne4)
				PrintLine(2, ligne)
				PrintLine(2, ligne5)
			Loop
			FileClose(2)
			FileClose(1)
		Else
			MsgBox(DeskTopFolderPath & "\lldcsumcrypteMOM.idr is missing")
		End If

	End Sub

	Private Sub btnVerifNumDocsALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerifNumDocsALL.Click
		Dim CountRecordDocs, CountfileExistsOK As Integer
		Dim ligne, ligne2, ligne3, ligne4, ligne5, ligne6, ligne7, ligne11 As String
		Dim FTIOpath As String
		Dim fso As Object = CreateObject("scripting.filesystemobject")
		Cursor.Current = Cursors.WaitCursor
		' Reads every record of the main summary file; only the eighth field is used, as the
		' encrypted name of the record's document.
		FileOpen(1, "C:\lldc\lldcsum.idr", OpenMode.Input)
		Do While Not EOF(1)
			Input(1, ligne11)
			Input(1, ligne7)
			Input(1, ligne6)
			Input(1, ligne2)
			Input(1, ligne3)
			Input(1, ligne4)
			Input(1, ligne)
			Input(1, ligne5)
			CountRecordDocs += 1
			' The eighth field is passed through jodecrypt before use as a file name, unlike the
			' desktop check below, which uses it as is.
			FTIOpath = "C:\lldc\ftidr\" & jodecrypt(ligne5)
			If fso.fileexists(FTIOpath) Then
				CountfileExistsOK += 1
			Else
				' Each missing record opens and closes file 5 in append mode, so manquants.idr
				' grows across runs, and the eighth field is written in its stored form, not
				' decoded.
				FileOpen(5, "C:\lldc\manquants.idr", OpenMode.Append)
				PrintLine(5, ligne5)
				FileClose(5)
			End If
		Loop
		FileClose(1)
		' The first figure is records minus files found. For example, 10 records with 8 files
		' present reports 2.
		MsgBox("Number of 'added' files: " & CountRecordDocs - CountfileExistsOK & vbCr & CountRecordDocs & " files in lldcsum.idr" & vbCr & CountfileExistsOK & " files in 'C:\lldc\ftidr'")
	End Sub

	Private Sub btnVerifNumDocsMOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerifNumDocsMOM.Click
		Dim CountRecordDocs, CountfileExistsOK As Integer
		Dim ligne, ligne2, ligne3, ligne4, ligne5, ligne6, ligne7, ligne8 As String
		Dim FTIOpath As String
		Dim fso As Object = CreateObject("scripting.filesystemobject")
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		Cursor.Current = Cursors.WaitCursor
		' Same check as above on the desktop summary file against the desktop ftidrMOM folder,
		' reporting each missing file as it is met.
		FileOpen(1, DeskTopFolderPath & "\lldcsumMOM.idr", OpenMode.Input)
		Do While Not EOF(1)
			Input(1, ligne7)
			Input(1, ligne3)
			Input(1, ligne2)
			Input(1, ligne4)
			Input(1, ligne5)
			Input(1, ligne)
			Input(1, ligne6)
			Input(1, ligne8)
			CountRecordDocs += 1
			' Here the eighth field is joined to the path unchanged.
			FTIOpath = DeskTopFolderPath & "\ftidrMOM\" & ligne8
			If fso.fileexists(FTIOpath) Then
				CountfileExistsOK += 1
			Else
				MsgBox("record # " & CountRecordDocs & " missing" & ligne8)
			End If
		Loop
		FileClose(1)
		MsgBox("Number of missing files: " & CountRecordDocs - CountfileExistsOK & vbCr & CountRecordDocs & " files in lldcsumMOM.idr" & vbCr & CountfileExistsOK & " files in 'ftidrMOM'")
	End Sub

	Private Sub btnVerifSUJetJUG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerifSUJetJUG.Click
		Dim fso As Object = CreateObject("scripting.filesystemobject")
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		Cursor.Current = Cursors.WaitCursor
		Dim ligne, ligne2, ligne3, ligne4, ligne5, ligne6, ligne7, ligne8 As String
		Dim LigneSuj(), LigneJug() As String
		Dim LigneSujClean, LigneJugClean, SujetLu, JugeLu As String
		Dim Counter, CounterSuj, CounterJug As Integer
		Dim Result As Boolean = False
		FileOpen(1, DeskTopFolderPath & "\lldcsumMOM.idr", OpenMode.Input)
		Do While Not EOF(1)
			' Only the second and fourth fields are checked. The second is looked up in
			' lldcsuj.idr and the fourth in lldcjug.idr.
			Input(1, ligne5)
			Input(1, ligne3)
			Input(1, ligne2)
			Input(1, ligne4)
			Input(1, ligne6)
			Input(1, ligne)
			Input(1, ligne7)
			Input(1, ligne8)
			Counter += 1
			' The label is refreshed on every record so the count is repainted while the loop
			' blocks the UI thread.
			lblCounter.Visible = True
			lblCounter.Text = Counter.ToString
			lblCounter.Refresh()
			If ligne3 <> "" Then
				' A non-empty field is expected to carry a delimiter at both ends. "@A@B@" loses
				' its last character to give "@A@B", then its first to give "A@B", and Split gives
				' A and B.
				LigneSujClean = Strings.Left(ligne3, Len(ligne3) - 1)
				LigneSujClean = Strings.Right(LigneSujClean, Len(LigneSujClean) - 1)
				LigneSuj = Split(LigneSujClean, "@")
				For CounterSuj = 0 To UBound(LigneSuj)

					Result = False
					' The list file is reopened and scanned from the top for every entry, so the
					' work grows with the number of entries times the list length. It is closed
					' after each entry so file number 2 can be reused.
					FileOpen(2, "C:\lldc\lldcsuj.idr", OpenMode.Input)
					Do While Not EOF(2)
						Input(2, SujetLu)
						If SujetLu = LigneSuj(CounterSuj) Then
							Result = True
							' The scan stops at the first exact match; entries are compared
							' case-sensitively as whole strings.
							Exit Do
						End If
					Loop
					If Result = False Then
						MsgBox(LigneSuj(CounterSuj) & "n existe pas")
					End If
					FileClose(2)
				Next
			End If

			If ligne4 <> "" Then
				' Same trimming and lookup as for the second field, against lldcjug.idr.
				LigneJugClean = Strings.Left(ligne4, Len(ligne4) - 1)
				LigneJugClean = Strings.Right(LigneJugClean, Len(LigneJugClean) - 1)
				LigneJug = Split(LigneJugClean, "@")
				For CounterJug = 0 To UBound(LigneJug)
					Result = False
					FileOpen(2, "C:\lldc\lldcjug.idr", OpenMode.Input)
					Do While Not EOF(2)
						Input(2, JugeLu)
						If JugeLu = LigneJug(CounterJug) Then
							Result = True
							Exit Do
						End If
					Loop
					If Result = False Then
						MsgBox(LigneJug(CounterJug) & "n existe pas")
					End If
					FileClose(2)
				Next
			End If
		Loop
		FileClose(1)
		lblCounter.Visible = False

		MsgBox(Counter.ToString & " records de lldcsumMOM verifies" & vbCr)

	End Sub

	Private Sub btnAppendNonCrypte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppendNonCrypte.Click
		Dim count As Integer
		Dim ligne, ligne2, ligne3, ligne4, ligne5, ligne6, ligne7, ligne10 As String
		Dim fso As Object = CreateObject("scripting.filesystemobject")
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		' Both files must exist. The count message below still shows when they do not, and then
		' reports 0.
		If fso.fileexists(DeskTopFolderPath & "\lldcsumMOM.idr") And fso.fileexists("C:\lldc\lldcsumNONCRYPTE.idr") Then
			FileOpen(1, DeskTopFolderPath & "\lldcsumMOM.idr", OpenMode.Input)
			FileOpen(2, "C:\lldc\lldcsumNONCRYPTE.idr", OpenMode.Append)
			Do While Not EOF(1)
				' Records are copied unchanged, with each of the eight fields on its own line, so
				' lldcsumNONCRYPTE.idr receives the desktop records without any call to FileCrypt.
				Input(1, ligne10)
				Input(1, ligne7)
				Input(1, ligne6)
				Input(1, ligne2)
				Input(1, ligne3)
				Input(1, ligne4)
				Input(1, ligne)
				Input(1, ligne5)
				PrintLine(2, ligne10)
				PrintLine(2, ligne7)
				PrintLine(2, ligne6)
				PrintLine(2, ligne2)
				PrintLine(2, ligne3)
				PrintLine(2, ligne4)
				PrintLine(2, ligne)
				PrintLine(2, ligne5)
				count += 1
			Loop
			FileClose(2)
			FileClose(1)
		Else
			MsgBox(DeskTopFolderPath & "\lldcsumMOM.idr OR/AND C:\lldc\lldcsumNONCRYPTE.idr is/are missing")
		End If
		MsgBox(count & " records appended")

	End Sub

	''' <summary>
	''' The reverse check of btnVerifSUJetJUG: every subject and judge in the list files must appear in at least
	''' one record of lldcsum.idr.
	''' </summary>
	Private Sub btnVerifSUJetJUGALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerifSUJetJUGALL.Click
		' Only ligneTEL (second field) and ligneJUG (fourth field) are tested; the other six
		' variables exist so that Input stays aligned on eight-field records.
		Dim ligneSUJ, ligneFIXE, ligneTEL, ligneJUG, ligneJUG8, ligneSUJ8, ligneEXA1, ligneEXA2, ligneSUJET As String
		Dim ResultFound As Boolean = False
		Dim fso As Object = CreateObject("scripting.filesystemobject")
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		Cursor.Current = Cursors.WaitCursor
		' The outer loop reads one list entry at a time, and lldcsum.idr is rescanned in full for
		' each entry.
		FileOpen(1, "C:\lldc\lldcsuj.idr", OpenMode.Input)
		Dim CountRecordDocs, CountRecordJug As Integer
		Do While Not EOF(1)
			Input(1, ligneSUJET)
			CountRecordDocs += 1
			lblCounter.Visible = True
			lblCounter.Text = "suj " & CountRecordDocs.ToString
			lblCounter.Refresh()

			FileOpen(2, "C:\lldc\lldcsum.idr", OpenMode.Input)
			ResultFound = False
			Do While Not EOF(2)
				Input(2, ligneEXA2)
				Input(2, ligneTEL)
				Input(2, ligneFIXE)
				Input(2, ligneJUG)
				Input(2, ligneJUG8)
				Input(2, ligneSUJ)
				Input(2, ligneSUJ8)
				Input(2, ligneEXA1)

				' The pattern "*@X@*" finds X only as a whole entry between two '@' delimiters, so
				' "AB" does not match inside "@XAB@". Characters that are wildcards to Like inside
				' an entry are treated as pattern, not text.
				If ligneTEL Like "*@" & ligneSUJET & "@*" Then
					ResultFound = True
					Exit Do
				End If
			Loop
			If ResultFound = False Then
				MsgBox(ligneSUJET & "n existe pas in lldcsumMOM.idr")
			End If
			FileClose(2)
		Loop
		FileClose(1)
		MsgBox("sujets fini, reste juges")
		Dim ligneJUGE As String
		' Second pass, identical to the first but over lldcjug.idr against the fourth field.
		FileOpen(1, "C:\lldc\lldcjug.idr", OpenMode.Input)
		Do While Not EOF(1)
			Input(1, ligneJUGE)
			CountRecordJug += 1
			lblCounter.Visible = True
			lblCounter.Text = "jug " & CountRecordJug.ToString
			lblCounter.Refresh()
			FileOpen(2, "C:\lldc\lldcsum.idr", OpenMode.Input)
			ResultFound = False
			Do While Not EOF(2)
				Input(2, ligneEXA2)
				Input(2, ligneTEL)
				Input(2, ligneFIXE)
				Input(2, ligneJUG)
				Input(2, ligneJUG8)
				Input(2, ligneSUJ)
				Input(2, ligneSUJ8)
				Input(2, ligneEXA1)
				If ligneJUG Like "*@" & ligneJUGE & "@*" Then
					ResultFound = True
					Exit Do
				End If
			Loop
			If ResultFound = False Then
				MsgBox(ligneJUGE & "  n'existe pas dans lldcsumMOM.idr")
			End If
			FileClose(2)
		Loop
		FileClose(1)
		MsgBox("Juges finis. Procedure terminee")
	End Sub

	Private Sub btnMnlsum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		' Runs only when the access code box holds exactly this text; otherwise it does nothing
		' and shows no message.
		If tbxAccessCode.Text = "23694" Then
			Dim numenvoi As String = tbxNumEnvoi.Text
			Dim CountRecordDocs As Integer
			Dim LineText, LineText1, LineText2, LineText3, LineText4, LineText5, LineText6, output As String

			FileOpen(1, DeskTopFolderPath & "\lldcsumcrypteMOM.idr", OpenMode.Input)
			Do While Not EOF(1)
				CountRecordDocs += 1
				' The colons put four statements on one line; the eight Input calls still read one
				' full record.
				Input(1, LineText5) : Input(1, LineText4) : Input(1, LineText1) : Input(1, LineText2)
				Input(1, LineText) : Input(1, LineText6) : Input(1, output) : Input(1, LineText3)
				' The output file is named from the send number, and it is opened and closed for
				' each record. Only the seventh and eighth fields, output and LineText3, are
				' written.
				FileOpen(2, DeskTopFolderPath & "\mnlsum " & numenvoi & ".idr", OpenMode.Append)
				PrintLine(2, output)
				PrintLine(2, LineText3)
				FileClose(2)
			Loop
			FileClose(1)
			MsgBox(CountRecordDocs.ToString & " records appended")
		End If

	End Sub

	Private Sub btnFileList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileList.Click
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		If tbxAccessCode.Text = "23694" Then
			If tbxNumEnvoi.Text <> "" Then
				Dim FileDirArray() As String
				Dim countftilines As Integer
				Dim fn, numenvoi As String
				numenvoi = tbxNumEnvoi.Text
				' The file is opened for append, so a second run with the same send number lists
				' every name again.
				FileOpen(1, DeskTopFolderPath & "\lldcFileList " & numenvoi & ".idr", OpenMode.Append)
				Dim Counter, slashplace As Integer
				' Directory.GetFiles returns full paths, so the name is cut after the last
				' backslash.
				FileDirArray = Directory.GetFiles(DeskTopFolderPath & "\ftidrMOM")
				For Counter = 0 To UBound(FileDirArray)
					If FileDirArray(Counter) Like "*.idr" Then
						slashplace = InStrRev(FileDirArray(Counter), "\")
						fn = Mid(FileDirArray(Counter), slashplace + 1)
						' Replace removes every ".idr" in the name, not just the final extension,
						' so "a.idr.idr" becomes "a".
						fn = Replace(fn, ".idr", "")
						PrintLine(1, fn)
						countftilines += 1
					End If
				Next
				' Seven fixed data file names follow the document names; the summary entry carries
				' the send number. This matches the "+ 7" in the message.
				PrintLine(1, "lldcann.idr")
				PrintLine(1, "lldchel.idr")
				PrintLine(1, "lldcjug.idr")
				PrintLine(1, "lldcreg.idr")
				PrintLine(1, "lldcsum " & numenvoi & ".idr")
				PrintLine(1, "lldcsuj.idr")
				PrintLine(1, "lldctri.idr")
				FileClose(1)
				MsgBox(countftilines & " + 7 file numbers added")
			Else
				MsgBox("enter numero envoi")
			End If
		Else
			MsgBox("enter password")
		End If

	End Sub

	Private Sub btnCryptPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCryptPass.Click
		'Crypte passCE.txt
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		If tbxAccessCode.Text = "23694" Then
			Dim numenvoi As String = tbxNumEnvoi.Text
			Dim ligneTXT As String
			Dim CountTXTlines As Integer
			FileOpen(1, DeskTopFolderPath & "\passCE.txt", OpenMode.Input)
			FileOpen(2, DeskTopFolderPath & "\lldcpassC.idr", OpenMode.Append)
			Do While Not EOF(1)
				' LineInput reads whole lines, so commas in a password are kept, unlike Input.
				ligneTXT = LineInput(1)
				' Every upper-case C and E is removed before encryption. For example, "C12E3"
				' becomes "123".
				ligneTXT = Replace(ligneTXT, "C", "")
				ligneTXT = Replace(ligneTXT, "E", "")
				PrintLine(2, jocrypt(ligneTXT))
				CountTXTlines += 1
			Loop
			FileClose(2)
			FileClose(1)
			MsgBox(CountTXTlines & " passwords crypted")
		Else
			MsgBox("enter password")
		End If
	End Sub

	Private Sub btnUpdateFolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateFolders.Click
		Dim fso As Object = CreateObject("scripting.filesystemobject")
		Dim DeskTopFolderPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
		' All preconditions are checked before anything is changed, so a failed check leaves the
		' desktop untouched.
		If tbxAccessCode.Text <> "23694" Or tbxNumEnvoi.Text = "" Then
			MsgBox("Attention au code ou au numero de l'envoi")
			Exit Sub
		End If
		If Not Directory.Exists(DeskTopFolderPath & "\ftidrMOM") Then
			MsgBox("ftidrMOM n'est pas sur le desktop")
			Exit Sub
		End If
		If Not Directory.Exists("C:\lldc") Then
			MsgBox("C:\lldc n'existe pas")
			Exit Sub
		End If
		If Not File.Exists("C:\lldc\lldcann.idr") Then
			MsgBox("lldcann.idr n'est pas sur lldc")
			Exit Sub
		End If
		If Not File.Exists("C:\lldc\lldchel.idr") Then
			MsgBox("lldchel.idr n'est pas sur lldc")
			Exit Sub
		End If
		If Not File.Exists("C:\lldc\lldcjug.idr") Then
			MsgBox("lldcjug.idr n'est pas sur lldc")
			Exit Sub
		End If
		If Not File.Exists("C:\lldc\lldcreg.idr") Then
			MsgBox("lldcreg.idr n'est pas sur lldc")
			Exit Sub
		End If
		If Not File.Exists("C:\lldc\lldcsuj.idr") Then
			MsgBox("lldcsuj.idr n'est pas sur lldc")
			Exit Sub
		End If
		If Not File.Exists("C:\lldc\lldctri.idr") Then
			MsgBox("lldctri.idr n'est pas sur lldc")
			Exit Sub
		End If
		If Not File.Exists(DeskTopFolderPath & "\lldcsum " & tbxNumEnvoi.Text & ".idr") Then
			MsgBox("lldcsum XX.idr n'est pas sur le desktop")
			Exit Sub
		End If
		If Not File.Exists(DeskTopFolderPath & "\lldcpassC.idr") Then
			MsgBox("lldcpassC.idr n'est pas sur le desktop")
			Exit Sub
		End If
		' Refusing an existing target folder stops a second run with the same send number from
		' overwriting an earlier release.
		If Directory.Exists(DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text) Then
			MsgBox("ATTENTION, Rentenor Update " & tbxNumEnvoi.Text & " existe deja sur desktop!!!")
			Exit Sub
		End If
		If Directory.Exists(DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text) Then
			MsgBox("ATTENTION, lldc " & tbxNumEnvoi.Text & " existe deja sur desktop!!!")
			Exit Sub
		End If

		' ftidrMOM is renamed before the copies, and both folders are filled from the renamed
		' ftidr. After this runs, ftidrMOM no longer exists, so the MOM checks and btnFileList
		' fail until it is restored.
		Rename(DeskTopFolderPath & "\ftidrMOM", DeskTopFolderPath & "\ftidr")
		MkDir(DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text)
		fso.copyfolder(DeskTopFolderPath & "\ftidr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\ftidr")
		fso.copyfile("C:\lldc\lldcann.idr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\lldcann.idr")
		fso.copyfile("C:\lldc\lldchel.idr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\lldchel.idr")
		fso.copyfile("C:\lldc\lldcjug.idr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\lldcjug.idr")
		fso.copyfile("C:\lldc\lldcreg.idr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\lldcreg.idr")
		fso.copyfile("C:\lldc\lldcsuj.idr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\lldcsuj.idr")
		fso.copyfile("C:\lldc\lldctri.idr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\lldctri.idr")
		fso.copyfile(DeskTopFolderPath & "\lldcsum " & tbxNumEnvoi.Text & ".idr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\lldcsum " & tbxNumEnvoi.Text & ".idr")
		' lldcpassC.idr goes only into the update folder; the second folder below gets the same
		' files without it.
		fso.copyfile(DeskTopFolderPath & "\lldcpassC.idr", DeskTopFolderPath & "\Rentenor Update " & tbxNumEnvoi.Text & "\lldcpassC.idr")

		MkDir(DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text)
		fso.copyfolder(DeskTopFolderPath & "\ftidr", DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text & "\ftidr")
		fso.copyfile("C:\lldc\lldcann.idr", DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text & "\lldcann.idr")
		fso.copyfile("C:\lldc\lldchel.idr", DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text & "\lldchel.idr")
		fso.copyfile("C:\lldc\lldcjug.idr", DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text & "\lldcjug.idr")
		fso.copyfile("C:\lldc\lldcreg.idr", DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text & "\lldcreg.idr")
		fso.copyfile("C:\lldc\lldcsuj.idr", DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text & "\lldcsuj.idr")
		fso.copyfile("C:\lldc\lldctri.idr", DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text & "\lldctri.idr")
		fso.copyfile(DeskTopFolderPath & "\lldcsum " & tbxNumEnvoi.Text & ".idr", DeskTopFolderPath & "\lldc " & tbxNumEnvoi.Text & "\lldcsum " & tbxNumEnvoi.Text & ".idr")

		' No error handling is set here, so a failing copy stops the handler partway and leaves
		' the folders partly filled.
		MsgBox(" Les 2 folders ont ete crees")
	End Sub

End Class
