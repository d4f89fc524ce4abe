''' <summary>
''' Main search window. Loading makes sure the data set under C:\Windows\xlldc is present, then
''' loads subjects, courts, years, bookmarks and announcements. The buttons open the detailed
''' search, help, preferences, bookmarks and alert forms. The routines from VerifDoubles on build
''' demo data files, and ReduireTailleFichiers is run from btnDemoFiles, which the designer hides.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Form1_Load runs in a fixed order. It picks ActiveSite from two servers and rebuilds the
    ''' local data folder from a list file when the file counts differ. Then, only while firstStart
    ''' holds, it reads settings, checks the required files, decrypts bookmarks and the summary file
    ''' into collections, and starts BackgroundWorker1 to fetch the announcement files that
    ''' LoadAndFormatCurrentAnnonce formats. Before Form1 hides and hands over to another form,
    ''' searches leave the chosen subject, year, court and OuSuisJe in shared fields. Bookmarks and
    ''' alerts go through DecryptFile into a fixed plain file in C:\Windows\Temp, which is read line
    ''' by line and then deleted. The demo routines read collSumFile as groups of eight items and
    ''' chain through files in C:\lldcDemo: subject counts, then reg.txt, then the judge lists.
    ''' </summary>
    Dim lastDelOp As Boolean
    ''' <summary>
    ''' Holds every line of suj.txt in file order. RemplissageCombosForm1etCollsPourL adds to it and
    ''' WordSearchInSujets filters it, so the visible list can be rebuilt on each key without
    ''' rereading the file.
    ''' </summary>
    Dim collSujets As New Collection

    ''' <summary>
    ''' Closing the window frame takes the same path as cmdExit_Click: wait cursor, hide, then
    ''' ByeBye, so both exits end the same way.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Cursor = Cursors.WaitCursor
        Me.Hide()
        ByeBye()
    End Sub
    ''' <summary>
    ''' The steps run strictly in order, and several of them end the process at once with End, which
    ''' skips FormClosed and ByeBye. These are: no server answers, a positive FileIsOnAbos3 check, a
    ''' failed download, a screen under 768 pixels high, a short or cancelled user name, or a
    ''' missing data file. frmTelech is only shown when data must be fetched.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frmTelech As New frmDownload
        frmTelech.Label1.Text = "... checking servers ..."
        frmTelech.Refresh()

        ' The primary server is tried first and the backup only if it fails. ActiveSite then
        ' prefixes the list, data and announcement URLs below, so every later download through
        ' ActiveSite comes from the server that answered here.
        If CheckConnection("http://www.primary-server.example") Then
            ActiveSite = "http://www.primary-server.example"
        ElseIf CheckConnection("http://www.backup-server.example") Then
            ActiveSite = "http://www.backup-server.example"
        Else
            MsgBox("Cannot connect to both servers, please check your connection.", MsgBoxStyle.Critical, "wd bi check")
            End
        End If

        ' When FileIsOnAbos3 returns True for this path on the chosen server, loading stops and
        ' the process ends without any message.
        If FileIsOnAbos3(ActiveSite & "/DocsDemoC/DSBLdemoC.txt") Then
            End
        End If

        ' The two-argument DownloadFile call below does not overwrite, so a leftover list file
        ' would make it raise; deleting it first keeps that download possible.
        If IO.File.Exists("C:\DocsListTmp.txt") Then IO.File.Delete("C:\DocsListTmp.txt")


        Dim mustDownload As Boolean

        ' The data set counts as complete only when both folders exist and hold exactly 10 and
        ' 2845 files. Any other count, higher or lower, or a missing folder, forces a full
        ' rebuild. The ElseIf branch is reached exactly when both folders exist.
        If Not IO.Directory.Exists("C:\Windows\xlldc") Or Not IO.Directory.Exists("C:\Windows\xlldc\docs") Then
            mustDownload = True
        ElseIf IO.Directory.Exists("C:\Windows\xlldc") And IO.Directory.Exists("C:\Windows\xlldc\docs") Then
            Dim files2 As Object = My.Computer.FileSystem.GetFiles("C:\Windows\xlldc")
            Dim files1 As Object = My.Computer.FileSystem.GetFiles("C:\Windows\xlldc\docs")

            ' Example: one extra or one missing file in docs gives 2846 or 2844, mustDownload
            ' becomes True and everything is fetched again.
            If files2.Count = 10 And files1.Count = 2845 Then
                mustDownload = False
            Else
                mustDownload = True
            End If
        End If

        If mustDownload = True Then
            frmTelech.Show()
            frmTelech.Label1.Text = "... downloading data files ..."
            frmTelech.Label3.Text = "Rentenor Cassandre - DEMO version"
            frmTelech.rtbxAnnonceCurrent.Text = "     Please call Fennotra (01-000000) for assistance"
            frmTelech.Refresh()

            ' The old folder is removed with all its contents, so no stale or partial file
            ' survives the rebuild. Both folders are then created empty before the list is read.
            If IO.Directory.Exists("C:\Windows\xlldc") Then
                IO.Directory.Delete("C:\Windows\xlldc", True)
            End If

            IO.Directory.CreateDirectory("C:\Windows\xlldc")
            IO.Directory.CreateDirectory("C:\Windows\xlldc\docs")

            ' The list file names one data file per line. It is saved to C:\ and removed again at
            ' the start of the next load.
            Dim srcFile As String = ActiveSite & "/DocsDemoC/DocsDemoC.txt"
            Dim MyWebClient As New Net.WebClient

            If IO.File.Exists("C:\DocsListTmp.txt") Then IO.File.Delete("C:\DocsListTmp.txt")

            Try
                My.Computer.Network.DownloadFile(
                   srcFile,
                   "C:\DocsListTmp.txt")
            Catch ex As Exception
                MsgBox("Download error. Please try again later")
                End
            End Try

            ' File numbers are shared across the whole VB runtime, so number 33 must be closed
            ' before LoadAlertsOnStart or btnManageAlerts open the same number.
            FileOpen(33, "C:\DocsListTmp.txt", OpenMode.Input)

            Dim icount As Integer
            Dim sline As String
            Dim shref As String
            Dim sfolderAndFile As String

            ' icount counts every list line, including skipped ones, and only feeds the progress
            ' label. The total shown in that label is fixed text, not a count taken from the list.
            Do While Not EOF(33)
                icount = icount + 1
                sline = LineInput(33)

                ' A numeric line names a document: "1234" is fetched from
                ' ActiveSite/DocsDemoC/xlldc/ftidr/1234.idr into C:\Windows\xlldc\docs\1234.idr.
                ' Any other line names a root file: "suj" becomes xlldc/suj.txt on the server and
                ' C:\Windows\xlldc\suj.txt locally.
                If IsNumeric(sline) Then
                    shref = ActiveSite & "/DocsDemoC/xlldc/ftidr/" & sline & ".idr"
                    sfolderAndFile = "C:\Windows\xlldc\docs\" & sline & ".idr"
                Else
                    shref = ActiveSite & "/DocsDemoC/xlldc/" & sline & ".txt"
                    sfolderAndFile = "C:\Windows\xlldc\" & sline & ".txt"
                End If

                ' A line such as ..\x would resolve outside C:\Windows\xlldc. Such lines are
                ' skipped with no download and no message, and the loop moves on.
                If Not IsPathInsideFolder("C:\Windows\xlldc", sfolderAndFile) Then
                    Continue Do
                End If

                ' A single failed file ends the program and leaves the folder partly filled. On
                ' the next start the file counts no longer match, so the whole set is deleted and
                ' downloaded again.
                Try
                    My.Computer.Network.DownloadFile(
                       shref,
                       sfolderAndFile)
                Catch ex As Exception
                    MsgBox("Download error. Please try again later")
                    End
                End Try

                frmTelech.Label1.Text = "... downloading data files: " & icount.ToString & " of 2860 ..."
                frmTelech.Refresh()
            Loop
            FileClose(33)
        End If

        frmTelech.Hide()

        ' The check comes after the download, so a small screen still receives the data set before
        ' the program ends.
        If Screen.PrimaryScreen.Bounds.Height < 768 Then
            MsgBox("Your screen hight is too small for this version of Rentenor;" & vbCrLf & "Please choose a screen height of at least 768", MsgBoxStyle.Exclamation, "Adjust screen resolution")
            End
        End If


        ' Everything from here to firstStart = False runs once per process. Any later load of this
        ' form only refills the lists and rereads the preferences.
        If firstStart Then

            ' A stored name is reused as CodeClient, which appears in the subject of every error
            ' report. A new name shorter than five characters ends the program, and so does a
            ' cancelled InputBox, which returns an empty string; "Ali", with three characters, is
            ' refused.
            If My.Settings.NomUser = "" Then
                Dim userName As String = InputBox("Please enter your name:")

                If Not userName = "" And userName.Length >= 5 Then
                    My.Settings.NomUser = userName
                    My.Settings.Save()
                    CodeClient = My.Settings.NomUser
                Else
                    End
                End If

            Else
                CodeClient = My.Settings.NomUser
            End If

            Me.Cursor = Cursors.WaitCursor

            fd.Text = "Loading"
            fd.Show()
            fd.Label1.Text = "...Loading Rentenor - DEMO VERSION..."
            fd.Refresh()

            ' This announcement always comes from the primary server, whatever ActiveSite was set
            ' to. Any failure there is swallowed inside the call.
            RemplAnnonceInSplashScreen("/rentenor/CurrentAnnonce.txt")

            ' The late-bound Scripting.FileSystemObject is used only for the folder and file
            ' checks that follow.
            Dim fso = CreateObject("Scripting.FileSystemObject")

            ' The worker runs DownloadFilesAnnonces away from the UI thread, so the loading steps
            ' below go on while the two announcement files are fetched. IsBusy guards against a
            ' second start.
            If Not BackgroundWorker1.IsBusy Then
                BackgroundWorker1.RunWorkerAsync()
            End If

            heureOuverture = Date.Now

            ' Each missing item ends the program right after its message. Items are checked one by
            ' one in this order, so only the first missing one is reported.
            If Not fso.folderexists("C:\Windows\xlldc\docs") Then
                MsgBox("Some folders are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If
            If Not fso.fileexists("C:\Windows\xlldc\suj.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If
            If Not fso.fileexists("C:\Windows\xlldc\totsuj.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If
            If Not fso.fileexists("C:\Windows\xlldc\sum.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If
            If Not fso.fileexists("C:\Windows\xlldc\ann.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If
            If Not fso.fileexists("C:\Windows\xlldc\hel.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If
            If Not fso.fileexists("C:\Windows\xlldc\jug.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If
            If Not fso.fileexists("C:\Windows\xlldc\reg.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If
            If Not fso.fileexists("C:\Windows\xlldc\prefs.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If

            If Not fso.fileexists("C:\Windows\xlldc\tri.txt") Then
                MsgBox("Some files are missing. Please contact Fennotra" & vbCr & "(01/000000-1)", MsgBoxStyle.Critical, "Fennotra: Warning message")
                End
            End If

            ' Each line of totsuj.txt and totjug.txt becomes one entry of TotauxSujets and
            ' TotauxJuges, in file order.
            FileOpen(6, "C:\Windows\xlldc\totsuj.txt", OpenMode.Input)
            While Not EOF(6)
                TotauxSujets.Add(LineInput(6))
            End While
            FileClose(6)

            ' totjug.txt is not among the files checked above; if it is absent, FileOpen raises
            ' here.
            FileOpen(7, "C:\Windows\xlldc\totjug.txt", OpenMode.Input)
            While Not EOF(7)
                TotauxJuges.Add(LineInput(7))
            End While
            FileClose(7)

            ' SetAttr replaces the folder's attributes with Hidden alone. It runs after the reads
            ' from the folder above are done.
            SetAttr("C:\Windows\xlldc", vbHidden)

            ' ProductName is read from the local machine key and kept in WinVersion, which every
            ' error report below appends to its body. The default "empty" is used when the value
            ' is missing.
            Dim regKeyWVersion As Microsoft.Win32.RegistryKey = _
            Microsoft.Win32.Registry.LocalMachine
            Dim regKeyWVersionSubKey As Microsoft.Win32.RegistryKey = _
            regKeyWVersion.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion")

            WinVersion = regKeyWVersionSubKey.GetValue("ProductName", "empty")

            ' ReadPrefs runs here and again at the end of every load, after the lists are filled.
            ReadPrefs()

            ' The desktop copy is the live bookmark file, and the one under C:\Windows is a
            ' fallback that is copied only when the desktop copy is missing. File.Copy raises if
            ' the Fennotra folder on the desktop does not exist.
            Dim bookmarksLoc As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra\BookmarksAM.txt"
            Dim bookmarksDidr As String = "C:\Windows\BuBkmrksIdr.txt"

            If Not IO.File.Exists(bookmarksLoc) And IO.File.Exists(bookmarksDidr) Then
                IO.File.Copy(bookmarksDidr, bookmarksLoc)
            End If

            If IO.File.Exists(bookmarksLoc) Then
                If Not IO.Directory.Exists("C:\Windows\Temp") Then
                    IO.Directory.CreateDirectory("C:\Windows\Temp")
                End If

                Dim decryptedFileLoc As String = "C:\Windows\Temp\mshsbkmrkfl.txt"
                ' The decrypted text exists on disk only while it is read. Each line becomes one
                ' collBookmarks entry, and the plain file is deleted right after, so no readable
                ' copy stays behind.
                DecryptFile(HibasNum, bookmarksLoc, decryptedFileLoc)

                FileOpen(22, decryptedFileLoc, OpenMode.Input)
                Do While Not EOF(22)
                    collBookmarks.Add(LineInput(22))
                Loop

                FileClose(22)

                If IO.File.Exists(decryptedFileLoc) Then
                    IO.File.Delete(decryptedFileLoc)
                End If

            End If

            ' Any failure while reading the Word version is ignored and leaves WordOlderThan12 as
            ' it was.
            Try
                ' WordOlderThan12 is only ever set to True here, never back to False.
                If Form3.GetWordVersion < 12 Then
                    WordOlderThan12 = True
                End If
            Catch ex As Exception

            End Try

            fd.Refresh()

            'Check weekly updates
            If Now.DayOfWeek = DayOfWeek.Monday Or Now.DayOfWeek = DayOfWeek.Thursday Then
                If My.Settings.LastUpdate <> Today.Date Then

                    Randomize()

                    ' Rnd() lies in [0, 1), so Int(9 * Rnd() + 1) is 1 to 9 and nombre is 21 to
                    ' 29. Example: Rnd() = 0.5 gives Int(5.5) = 5 and nombre = 25.
                    Dim nombre As Integer = CInt(Int((9 * Rnd()) + 1)) + 20

                    fd.Show()
                    fd.Refresh()

                    ' The loop runs nombre - 1 times, 20 to 28, with a 500 ms pause each time, so
                    ' this step takes 10 to 14 seconds. The loop itself only changes the label
                    ' text and sleeps. DoEvents keeps the window painting during the pauses.
                    For i As Integer = 1 To nombre - 1
                        Application.DoEvents()
                        fd.Label1.Text = ".... Downloading latest update ..." & vbCrLf & " File " & i.ToString & " of " & nombre
                        Threading.Thread.Sleep(500)
                        fd.Label1.Refresh()
                    Next

                    fd.Hide()

                    My.Settings.LastUpdate = Today.Date
                    My.Settings.Save()

                End If
            End If

            ' The summary file is decrypted to a fixed temporary name that is cleared before and
            ' after use, so no plain copy stays in C:\WINDOWS\Temp once collSumFile is filled.
            If IO.File.Exists("C:\WINDOWS\Temp\dtsnq543D.txt") Then IO.File.Delete("C:\WINDOWS\Temp\dtsnq543D.txt")

            If Not IO.Directory.Exists("C:\WINDOWS\Temp") Then IO.Directory.CreateDirectory("C:\WINDOWS\Temp")
            DecryptFile(HibasNum, "C:\Windows\xlldc\sum.txt", "C:\WINDOWS\Temp\dtsnq543D.txt")

            FileOpen(1, "C:\WINDOWS\Temp\dtsnq543D.txt", OpenMode.Input)
            While Not EOF(1)
                ' One entry a line, read whole, so a comma inside a heading stays in its entry.
                collSumFile.Add(LineInput(1))
            End While
            FileClose(1)

            If IO.File.Exists("C:\WINDOWS\Temp\dtsnq543D.txt") Then IO.File.Delete("C:\WINDOWS\Temp\dtsnq543D.txt")

            ' LoadAndFormatCurrentAnnonce reads CurrentAnnonce.txt from the user temp folder,
            ' which is where DownloadFilesAnnonces saves it.
            LoadAndFormatCurrentAnnonce()
            firstStart = False
        End If

        Label2.Text = Now.Year.ToString & " Fennotra sarl"


        ' The lists are refilled on every load, and the placeholder texts below are written after
        ' the items.
        RemplissageCombosForm1etCollsPourL()
        ' cbxAnnee and cbxTribunal get placeholder text rather than a selected item;
        ' cmdSearch_Click passes on whatever text is shown.
        cbxAnnee.Text = "اختيار السنة"
        cbxTribunal.Text = "كل المحاكم"
        ReadPrefs()

        ' This hide runs on every load, including loads where the first-start block did not show
        ' fd.
        fd.Hide()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Both paths are made absolute and given the same separator before comparing, and the base
    ''' gets exactly one trailing separator. So C:\Windows\xlldc\docs\1.idr passes, while
    ''' C:\Windows\xlldcX\a.txt and C:\Windows\xlldc itself fail. The comparison ignores case, as
    ''' Windows paths do.
    ''' </summary>
    Private Function IsPathInsideFolder(ByVal baseFolder As String, ByVal filePath As String) As Boolean
        Try
            Dim basePath As String = IO.Path.GetFullPath(baseFolder).Replace(IO.Path.AltDirectorySeparatorChar, IO.Path.DirectorySeparatorChar).TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
            Dim fullPath As String = IO.Path.GetFullPath(filePath).Replace(IO.Path.AltDirectorySeparatorChar, IO.Path.DirectorySeparatorChar)
            Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            ' Any path GetFullPath rejects, for example one containing characters not allowed in
            ' paths, counts as outside.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Any error is skipped and the next statement runs, so a missing source folder leaves nss
    ''' freshly created but empty.
    ''' </summary>
    Sub DecryptFolderNssC()
        On Error Resume Next


        ' nss is wiped and recreated so that it holds only the files decrypted in this run.
        If IO.Directory.Exists("C:\Windows\mshlgl\nss") Then IO.Directory.Delete("C:\Windows\mshlgl\nss", True)
        If Not IO.Directory.Exists("C:\Windows\mshlgl\nss") Then IO.Directory.CreateDirectory("C:\Windows\mshlgl\nss")

        Dim ipli As Integer
        Dim sfi As String
        Dim filesCr() As String = IO.Directory.GetFiles("C:\WINDOWS\mshlgl\nssCR")

        For ipli = 0 To UBound(filesCr)


            sfi = IO.Path.GetFileName(filesCr(ipli))

            ' Only the suffix changes: "abcCR.txt" becomes "abc.txt" in nss. Replace affects every
            ' "CR.txt" in the name.
            Dim sfilen As String = Replace(sfi, "CR.txt", ".txt")
            DecryptFile("papa", filesCr(ipli), "C:\WINDOWS\mshlgl\nss\" & sfilen)

        Next



    End Sub

    ''' <summary>
    ''' The first line of the decrypted alert file goes to alertesSujets and the second to
    ''' alertesWordSearch. Both are cleared first, so with no alert file they end up empty. A file
    ''' with fewer than two lines makes LineInput raise.
    ''' </summary>
    Sub LoadAlertsOnStart()

        alertesSujets = ""
        alertesWordSearch = ""

        Dim alertsLoc As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra\Alerts.txt"
        Dim alertesDidr As String = "C:\Windows\BuAlrtsIdr.txt"

        ' Same fallback as for bookmarks: the copy under C:\Windows is used only when the desktop
        ' file is missing.
        If Not IO.File.Exists(alertsLoc) And IO.File.Exists(alertesDidr) Then
            IO.File.Copy(alertesDidr, alertsLoc)
        End If

        If IO.File.Exists(alertsLoc) Then
            If Not IO.Directory.Exists("C:\Windows\Temp") Then
                IO.Directory.CreateDirectory("C:\Windows\Temp")
            End If

            Dim decryptedFileLoc As String = "C:\Windows\Temp\mshsalrtfl.txt"
            DecryptFile(HibasNum, alertsLoc, decryptedFileLoc)

            FileOpen(33, decryptedFileLoc, OpenMode.Input)

            alertesSujets = LineInput(33)
            alertesWordSearch = LineInput(33)

            FileClose(33)

            If IO.File.Exists(decryptedFileLoc) Then
                IO.File.Delete(decryptedFileLoc)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Any click on the form background dismisses the announcement box and its button.
    ''' </summary>
    Private Sub Form1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        HideAnnonce()

    End Sub
    Sub HideAnnonce()

        btnAnnonceCurrent.Hide()
        rtbxAnnonceCurrent.Hide()

    End Sub
    ''' <summary>
    ''' Each file is read one item per line: tri.txt into the court list, suj.txt into both the
    ''' visible subject box and collSujets, and ann.txt into the year list. Any error is reported by
    ''' EmailToMyGmail, and the lists not yet reached stay as they were.
    ''' </summary>
    Sub RemplissageCombosForm1etCollsPourL()

        Try
            'fill in courts combobox
            cbxTribunal.Items.Clear()
            FileOpen(1, "C:\Windows\xlldc\tri.txt", OpenMode.Input)
            Do While Not EOF(1)
                cbxTribunal.Items.Add(LineInput(1))
            Loop
            FileClose(1)

            rtbxSujets.LoadFile("C:\Windows\xlldc\suj.txt", RichTextBoxStreamType.PlainText)
            'subjects added to collSujets
            FileOpen(1, "C:\Windows\xlldc\suj.txt", OpenMode.Input)
            Do While Not EOF(1)
                ' collSujets is not cleared first, so each call appends another copy of every
                ' subject.
                collSujets.Add(LineInput(1))
            Loop
            FileClose(1)

            cbxAnnee.Items.Clear()
            'fill in ann listing combobox
            FileOpen(1, "C:\Windows\xlldc\ann.txt", OpenMode.Input)
            Do While Not EOF(1)
                cbxAnnee.Items.Add(LineInput(1))
            Loop
            FileClose(1)


        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass RemplissageCombosForm1etCollsPourl", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try

    End Sub




    ''' <summary>
    ''' Same exit path as closing the window.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Hide()
        ByeBye()
    End Sub


    ''' <summary>
    ''' Returns the ProcessorId of the first processor WMI reports; later ones are ignored because
    ''' serialNumber is only set while it is still empty. With On Error Resume Next, a failing query
    ''' or a missing value leaves the result empty.
    ''' </summary>
    Public Function cpuID() As String
        On Error Resume Next
        Dim serialNumber As String = String.Empty
        Dim oMs As Management.ManagementClass
        Dim oMsc As Management.ManagementObjectCollection
        Dim buff As String = String.Empty


        oMs = New Management.ManagementClass("Win32_Processor")
        oMsc = oMs.GetInstances

        For Each oMo As Management.ManagementObject In oMsc
            If serialNumber = String.Empty Then serialNumber = oMo.Properties("ProcessorId").Value.ToString
        Next

        Return serialNumber

    End Function

    ''' <summary>
    ''' Form1 is hidden before the modal Form2 opens, and it is not shown again here after Form2
    ''' closes.
    ''' </summary>
    Private Sub cmdRechDet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRechDet.Click
        On Error Resume Next
        Dim detFrm As New Form2
        Me.Hide()

        detFrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Either placeholder text or an empty box stops the search and resets the three inputs.
    ''' Otherwise the three texts go into shared fields, OuSuisJe records where the search came
    ''' from, and a new Form3 runs RechNormale.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click

        Me.Cursor = Cursors.WaitCursor
        Form3AsBookmark = False

        HideAnnonce()

        Dim MyForm3 As Form3
        Dim MyForm4 As Form3

        MyForm4 = New Form3

        If tbxChoixSujet.Text = "إدخال كلمة أو إختيار موضوع" Or tbxChoixSujet.Text = "" Then
            MsgBox("الرجاء إختيار موضوع على الأقل", MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
            tbxChoixSujet.Text = "إدخال كلمة أو إختيار موضوع"
            cbxAnnee.Text = "إختيار السنة"
            cbxTribunal.Text = "كل المحاكم"
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        SujetAChercher = tbxChoixSujet.Text
        AnneeAChercher = cbxAnnee.Text
        TribunalAChercher = cbxTribunal.Text

        OuSuisJe = "inForm1"

        Me.Hide()
        MyForm3 = New Form3
        MyForm3.Show()
        ' The thread only posts the call back with Invoke, so RechNormale still runs on the UI
        ' thread, after this handler has returned and Form3 has been shown. The background flag
        ' keeps the thread from holding the process open.
        aThread = New Threading.Thread(Sub() MyForm3.Invoke(New MethodInvoker(AddressOf MyForm3.RechNormale)))
        aThread.IsBackground = True
        aThread.Start()

    End Sub

    Private Sub cmdContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContents.Click
        On Error Resume Next
        Dim FormHelp As New frmHelp
        OuSuisJe = "inForm1"
        Me.Hide()
        FormHelp.ShowDialog()

    End Sub

    ''' <summary>
    ''' Shared by five buttons. sender is late-bound, so each button gets its colour set without a
    ''' cast, and any error is skipped.
    ''' </summary>
    Private Sub cmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave, cmdBookmarks.MouseLeave, cmdRechDet.MouseLeave, cmdPrefs.MouseLeave, cmdContents.MouseLeave
        On Error Resume Next
        sender.backcolor = Color.LemonChiffon
    End Sub

    Private Sub cmdExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseEnter, cmdBookmarks.MouseEnter, cmdRechDet.MouseEnter, cmdPrefs.MouseEnter, cmdContents.MouseEnter
        On Error Resume Next
        sender.backcolor = Color.PaleGoldenrod
    End Sub


    ''' <summary>
    ''' The search button uses its own grey pair instead of the yellow pair of the other buttons.
    ''' </summary>
    Private Sub cmdSearch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.MouseEnter
        On Error Resume Next
        sender.backcolor = Color.DarkGray
    End Sub

    Private Sub cmdSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.MouseLeave
        On Error Resume Next
        sender.backcolor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Unlike the other buttons, the preferences dialog opens over Form1 without hiding it.
    ''' </summary>
    Private Sub cmdPrefs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrefs.Click
        Dim FormPrefere As New FrmPrefs
        OuSuisJe = "inForm1"
        FormPrefere.ShowDialog()
    End Sub
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If ForceArabic Then
            e.KeyChar = LatinToArabic(e.KeyChar)
        End If
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' With no bookmarks, only a message appears and Form1 stays visible. Otherwise Form3AsBookmark
    ''' is set True before OpenBookmarks, the reverse of cmdSearch_Click, which sets it False.
    ''' </summary>
    Private Sub cmdBookmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBookmarks.Click
        On Error Resume Next

        OuSuisJe = "inForm1"

        Me.Cursor = Cursors.WaitCursor

        If collBookmarks.Count > 0 Then
            Me.Hide()
            Form3AsBookmark = True
            OpenBookmarks()
        Else
            MsgBox("لا يوجد ملاحظات أو أحكام محفوظة", MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Sub Agrandir()

    End Sub
    ''' <summary>
    ''' Double-clicking Label1 toggles ForceArabic, which the key handlers read on every key press.
    ''' </summary>
    Private Sub Label1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.DoubleClick
        On Error Resume Next
        If ForceArabic Then
            ForceArabic = False
        Else
            ForceArabic = True
        End If
    End Sub

    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    ''' <summary>
    ''' Rebuilds the visible subject list from collSujets, keeping only lines that contain the typed text.
    ''' </summary>
    Sub WordSearchInSujets()
        ' Rebuilding clears the box first, so with no match the box stays empty.
        ' PutRtbxStrInYellow runs after every added line, so with n matches it runs n times over a
        ' growing text.
        Try
            Dim liner As String

            rtbxSujets.Clear()

            For Each liner In collSujets
                ' LikeLiteral lets Like take the typed [, ?, # and * as themselves.
                If liner Like "*" & LikeLiteral(tbxChoixSujet.Text) & "*" Then

                    ' The first match is written without a leading line break, so the box never
                    ' starts with an empty line.
                    If rtbxSujets.Text = "" Then
                        rtbxSujets.Text = liner
                    Else
                        rtbxSujets.Text &= vbCrLf & liner
                    End If

                    PutRtbxStrInYellow(tbxChoixSujet.Text, rtbxSujets)
                End If
            Next

        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass WordSearchInSujets", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the announcement to the user temp folder with overwrite on, no progress dialog and
    ''' a ten-second timeout, then fills and formats fd.rtbxAnnonceCurrent from it. Body lines are
    ''' appended to whatever text that box already holds.
    ''' </summary>
    Public Sub RemplAnnonceInSplashScreen(ByVal annonce As String)
        Dim tmpDirLoc As String = My.Computer.FileSystem.SpecialDirectories.Temp

        Try
            My.Computer.Network.DownloadFile(
            "http://www.primary-server.example" & annonce,
             tmpDirLoc & "/CurrentAnnoncePourSplash.txt", "", "", False, 10000, True)

            Dim annonceCurrentPathFile As String = tmpDirLoc & "/CurrentAnnoncePourSplash.txt"

            If IO.File.Exists(annonceCurrentPathFile) Then
                FileOpen(1, annonceCurrentPathFile, OpenMode.Input)

                ' Same layout as CurrentAnnonce.txt, with the body from the seventh line on. Fewer
                ' than six lines makes LineInput raise; the file is closed and the error swallowed
                ' below.
                Dim alignementOp As String = LineInput(1)

                Dim textAOmettre As String = LineInput(1)
                Dim textAMarquer As String = LineInput(1)
                Dim textAVoirEnRouge As String = LineInput(1)

                Dim textAuMilieu As String = LineInput(1)
                Dim textURl As String = LineInput(1)

                Do While Not EOF(1)
                    fd.rtbxAnnonceCurrent.Text &= LineInput(1) & vbCrLf
                Loop

                FileClose(1)

                fd.Refresh()

                ' Only "L" gives left-to-right; anything else, including an empty first line,
                ' gives right-to-left.
                If alignementOp = "L" Then
                    fd.rtbxAnnonceCurrent.RightToLeft = RightToLeft.No
                Else
                    fd.rtbxAnnonceCurrent.RightToLeft = RightToLeft.Yes
                End If

                ' Find starts at index 0 and selects only the first occurrence. The colour set
                ' next applies to that selection, so later occurrences of the same text stay
                ' plain.
                If textAOmettre <> "" Then
                    fd.rtbxAnnonceCurrent.Find(textAOmettre, 0, RichTextBoxFinds.None)
                    fd.rtbxAnnonceCurrent.SelectionBackColor = Color.Yellow
                End If

                If textAMarquer <> "" Then
                    fd.rtbxAnnonceCurrent.Find(textAMarquer, 0, RichTextBoxFinds.None)
                    fd.rtbxAnnonceCurrent.SelectionBackColor = Color.PaleTurquoise
                End If

                If textAVoirEnRouge <> "" Then
                    fd.rtbxAnnonceCurrent.Find(textAVoirEnRouge, 0, RichTextBoxFinds.None)
                    fd.rtbxAnnonceCurrent.SelectionColor = Color.DarkRed
                End If

                ' Centring is skipped when the sixth line is the link label "Open web link"; in
                ' that case this routine leaves the fifth line unformatted.
                If textAuMilieu <> "" Then
                    If textURl <> "Open web link" Then
                        fd.rtbxAnnonceCurrent.Find(textAuMilieu, 0, RichTextBoxFinds.None)
                        fd.rtbxAnnonceCurrent.SelectionAlignment = HorizontalAlignment.Center
                    End If
                End If

                fd.rtbxAnnonceCurrent.Refresh()
                fd.rtbxAnnonceCurrent.Focus()
            End If

        Catch ex As Exception
            FileClose(1)
            'Do Nothing because this is just a little annoucement at the bottom. It does not present the same weight as the current annoucement
        End Try
    End Sub
    ''' <summary>
    ''' Runs on BackgroundWorker1's thread. Both files go to the user temp folder with overwrite on
    ''' and a ten-second timeout. If the first fails, the second is not tried, and the failure is
    ''' reported by email rather than shown.
    ''' </summary>
    Public Sub DownloadFilesAnnonces()

        Dim tmpDirLoc As String = My.Computer.FileSystem.SpecialDirectories.Temp

        Try
            My.Computer.Network.DownloadFile(
            ActiveSite & "/rentenor/CurrentAnnonce.txt",
             tmpDirLoc & "/CurrentAnnonce.txt", "", "", False, 10000, True)

            My.Computer.Network.DownloadFile(
            ActiveSite & "/rentenor/ListeDFTpourC.txt",
             tmpDirLoc & "/ListeDFTpourC.txt", "", "", False, 10000, True)

        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass DownloadFileAnnonces", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try

    End Sub
    ''' <summary>
    ''' Reads the same six-line header as RemplAnnonceInSplashScreen, but formats rtbxAnnonceCurrent
    ''' on this form and also drives btnAnnonceCurrent. If the file is missing, nothing is shown. A
    ''' file with fewer than six lines raises, which closes file 1 and reports the error.
    ''' </summary>
    Public Sub LoadAndFormatCurrentAnnonce()
        Try
            Dim tmpDirLoc As String = My.Computer.FileSystem.SpecialDirectories.Temp
            Dim annonceCurrentPathFile As String = tmpDirLoc & "/CurrentAnnonce.txt"

            If IO.File.Exists(annonceCurrentPathFile) Then
                FileOpen(1, annonceCurrentPathFile, OpenMode.Input)

                Dim alignementOp As String = LineInput(1)

                Dim textAOmettre As String = LineInput(1)
                Dim textAMarquer As String = LineInput(1)
                Dim textAVoirEnRouge As String = LineInput(1)

                Dim textAuMilieu As String = LineInput(1)
                Dim textURl As String = LineInput(1)

                Do While Not EOF(1)
                    rtbxAnnonceCurrent.Text &= LineInput(1) & vbCrLf
                Loop

                FileClose(1)

                rtbxAnnonceCurrent.Show()

                If alignementOp = "L" Then
                    rtbxAnnonceCurrent.RightToLeft = RightToLeft.No
                Else
                    rtbxAnnonceCurrent.RightToLeft = RightToLeft.Yes
                End If

                If textAOmettre <> "" Then
                    rtbxAnnonceCurrent.Find(textAOmettre, 0, RichTextBoxFinds.None)
                    rtbxAnnonceCurrent.SelectionBackColor = Color.Yellow
                End If

                If textAMarquer <> "" Then
                    rtbxAnnonceCurrent.Find(textAMarquer, 0, RichTextBoxFinds.None)
                    rtbxAnnonceCurrent.SelectionBackColor = Color.PaleTurquoise
                End If

                If textAVoirEnRouge <> "" Then
                    rtbxAnnonceCurrent.Find(textAVoirEnRouge, 0, RichTextBoxFinds.None)
                    rtbxAnnonceCurrent.SelectionColor = Color.DarkRed
                End If

                ' With the sixth line "Open web link", the fifth line is taken as the link target
                ' and stored in the button's Tag instead of being centred; btnAnnonceCurrent_Click
                ' opens it later.
                If textAuMilieu <> "" Then
                    If textURl <> "Open web link" Then
                        rtbxAnnonceCurrent.Find(textAuMilieu, 0, RichTextBoxFinds.None)
                        rtbxAnnonceCurrent.SelectionAlignment = HorizontalAlignment.Center
                    Else
                        btnAnnonceCurrent.Tag = textAuMilieu
                    End If
                End If

                ' Any non-empty sixth line shows the button with that line as its caption, and the
                ' caption decides what a click does.
                If textURl <> "" Then
                    btnAnnonceCurrent.Show()
                    btnAnnonceCurrent.BringToFront()
                    btnAnnonceCurrent.Text = textURl
                End If

                rtbxAnnonceCurrent.Refresh()
                rtbxAnnonceCurrent.Focus()

            End If

        Catch ex As Exception
            FileClose(1)
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass LoadAndFormatCurrentAnnonce", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub


    Private Sub ComboBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        HideAnnonce()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        DownloadFilesAnnonces()
    End Sub

    Private Sub btnAnnonceCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnonceCurrent.Click
        Try
            If btnAnnonceCurrent.Text <> "Open web link" Then
                EmailToMyGmail("URG (Cass) - " & Today.ToShortDateString & " - " & CodeClient & " " & btnAnnonceCurrent.Text, "")
                btnAnnonceCurrent.Text = ""
            Else
                ' A Tag of Nothing compares equal to "" under VB string comparison, so an unset
                ' Tag is skipped as well.
                If Not btnAnnonceCurrent.Tag = "" Then
                    Dim lienWeb As String = btnAnnonceCurrent.Tag.ToString
                    If lienWeb.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Or lienWeb.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                        System.Diagnostics.Process.Start(lienWeb)
                    End If
                End If
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass btnAnnonceCurrent_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try

    End Sub

    ''' <summary>
    ''' Selects the whole line under the pointer and copies it to tbxChoixSujet. Example with the
    ''' text "abc" then "def": a click in "abc" gives bchar 0 and eline 4 - 1 = 3, so length 3 and
    ''' "abc" without its line break. A click in "def", the last line, gives bchar 4 and eline 7,
    ''' again length 3.
    ''' </summary>
    Private Sub rtbxSujets_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtbxSujets.MouseUp

        Try
            Dim rtbx As RichTextBox = sender
            Dim find = rtbx.GetCharIndexFromPosition(e.Location)
            Dim bline = rtbx.GetLineFromCharIndex(find)
            Dim bchar = rtbx.GetFirstCharIndexFromLine(bline)
            Dim eline As Integer

            'If it is the last line, select until end of text
            If bline < rtbx.Lines.Length - 1 Then
                eline = rtbx.GetFirstCharIndexFromLine(bline + 1) - 1
            Else
                eline = rtbx.Text.Length
            End If

            rtbx.SelectionStart = bchar
            rtbx.SelectionLength = eline - bchar
            tbxChoixSujet.Text = rtbx.SelectedText

            ' When TypeRecherche is "OnTopic", a click both fills the box and starts the search at
            ' once.
            If TypeRecherche = "OnTopic" Then
                cmdSearch_Click(sender, e)
            End If

        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass rtbxSujets_MouseUp", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    Private Sub tbxChoixSujet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxChoixSujet.Click
        HideAnnonce()
    End Sub

    ''' <summary>
    ''' Entering the box clears it and reloads the full subject list from disk, which undoes any
    ''' earlier filter.
    ''' </summary>
    Private Sub tbxChoixSujet_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxChoixSujet.Enter
        Try
            HideAnnonce()

            tbxChoixSujet.Text = ""
            rtbxSujets.LoadFile("C:\Windows\xlldc\suj.txt", RichTextBoxStreamType.PlainText)
            rtbxSujets.Refresh()


        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass tbxChoixSujet_Enter", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' When ForceArabic is on, each typed character is replaced by LatinToArabic's result before
    ''' the text box receives it.
    ''' </summary>
    Private Sub tbxChoixSujet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxChoixSujet.KeyPress
        If ForceArabic Then
            e.KeyChar = LatinToArabic(e.KeyChar)
        End If
    End Sub

    Private Sub tbxChoixSujet_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbxChoixSujet.KeyUp

        Try
            ' An empty box restores the full list from disk. A single character, or one of the
            ' four listed two-letter strings, leaves the list as it is. From the next key on,
            ' WordSearchInSujets filters it.
            If tbxChoixSujet.Text = "" Then
                rtbxSujets.LoadFile("C:\Windows\xlldc\suj.txt", RichTextBoxStreamType.PlainText)
                rtbxSujets.Refresh()
            ElseIf tbxChoixSujet.Text.Length <= 1 Or tbxChoixSujet.Text = "لا" Or tbxChoixSujet.Text = "ال" Or tbxChoixSujet.Text = "ار" Or tbxChoixSujet.Text = "اس" Then
                Exit Sub
            Else
                WordSearchInSujets()
            End If

        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass tbxChoixSujet_KeyUp", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try


    End Sub
    ''' <summary>
    ''' The character searched for after the line break is 1575 plus the day of the month: day 1
    ''' gives ChrW(1576) and day 31 gives ChrW(1606). ScrollToCaret then scrolls to wherever the
    ''' caret is.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'When opening, scroll to the position of the current date of the month
        rtbxSujets.Find(vbCr & ChrW(1575 + Val(Now.Day)))
        rtbxSujets.ScrollToCaret()

    End Sub

    ''' <summary>
    ''' Decrypts the alert file as LoadAlertsOnStart does, then fills up to five boxes of a new
    ''' frmAlerts. The parts of the first line, split on @, take boxes from the first one on, and
    ''' the parts of the second line take the boxes after them. Parts beyond the fifth box are
    ''' dropped.
    ''' </summary>
    Private Sub btnManageAlerts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManageAlerts.Click

        Dim nbRemplis As Integer
        Dim frmA As New frmAlerts

        alertesSujets = ""
        alertesWordSearch = ""

        Dim alertsLoc As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra\Alerts.txt"
        Dim alertesDidr As String = "C:\Windows\BuAlrtsIdr.txt"

        If Not IO.File.Exists(alertsLoc) And IO.File.Exists(alertesDidr) Then
            IO.File.Copy(alertesDidr, alertsLoc)
        End If

        If IO.File.Exists(alertsLoc) Then
            If Not IO.Directory.Exists("C:\Windows\Temp") Then
                IO.Directory.CreateDirectory("C:\Windows\Temp")
            End If

            Dim decryptedFileLoc As String = "C:\Windows\Temp\mshsalrtfl.txt"
            DecryptFile(HibasNum, alertsLoc, decryptedFileLoc)

            FileOpen(33, decryptedFileLoc, OpenMode.Input)

            alertesSujets = LineInput(33)
            alertesWordSearch = LineInput(33)

            FileClose(33)

            If IO.File.Exists(decryptedFileLoc) Then
                IO.File.Delete(decryptedFileLoc)
            End If

            If alertesSujets <> "" Then
                Dim ifille As Integer
                Dim parametres() As String

                parametres = Split(alertesSujets, "@")

                ' Only indexes 0 to 4 are handled, so a sixth part or any later one is ignored. A
                ' trailing @ yields an empty last part, which still fills a box and is counted:
                ' "a@" puts a in box 1 and nothing in box 2.
                For ifille = 0 To parametres.Length - 1
                    If ifille = 0 Then
                        frmA.tbxAlert1.Text = parametres(0)
                        nbRemplis = nbRemplis + 1
                    End If
                    If ifille = 1 Then
                        frmA.tbxAlert2.Text = parametres(1)
                        nbRemplis = nbRemplis + 1
                    End If
                    If ifille = 2 Then
                        frmA.tbxAlert3.Text = parametres(2)
                        nbRemplis = nbRemplis + 1
                    End If
                    If ifille = 3 Then
                        frmA.tbxAlert4.Text = parametres(3)
                        nbRemplis = nbRemplis + 1
                    End If
                    If ifille = 4 Then
                        frmA.tbxAlert5.Text = parametres(4)
                        nbRemplis = nbRemplis + 1
                    End If
                Next
            End If

            If alertesWordSearch <> "" Then
                Dim ifille As Integer
                Dim parametres() As String

                parametres = Split(alertesWordSearch, "@")

                ' nbRemplis is always at least ifille here, so each Select picks the first free
                ' box. Example: subjects "a@b" leave nbRemplis at 2, and words "c@d" then put c in
                ' box 3 and d in box 4. Box 5 never raises the counter, and once five boxes are
                ' filled, no case matches and the part is dropped.
                For ifille = 0 To parametres.Length - 1
                    If ifille = 0 Then
                        Select Case nbRemplis
                            Case 0
                                frmA.tbxAlert1.Text = parametres(0)
                                nbRemplis = nbRemplis + 1
                            Case 1
                                frmA.tbxAlert2.Text = parametres(0)
                                nbRemplis = nbRemplis + 1
                            Case 2
                                frmA.tbxAlert3.Text = parametres(0)
                                nbRemplis = nbRemplis + 1
                            Case 3
                                frmA.tbxAlert4.Text = parametres(0)
                                nbRemplis = nbRemplis + 1
                            Case 4
                                frmA.tbxAlert5.Text = parametres(0)
                        End Select
                    End If
                    If ifille = 1 Then
                        Select Case nbRemplis
                            Case 1
                                frmA.tbxAlert2.Text = parametres(1)
                                nbRemplis = nbRemplis + 1
                            Case 2
                                frmA.tbxAlert3.Text = parametres(1)
                                nbRemplis = nbRemplis + 1
                            Case 3
                                frmA.tbxAlert4.Text = parametres(1)
                                nbRemplis = nbRemplis + 1
                            Case 4
                                frmA.tbxAlert5.Text = parametres(1)
                        End Select
                    End If
                    If ifille = 2 Then
                        Select Case nbRemplis
                            Case 2
                                frmA.tbxAlert3.Text = parametres(2)
                                nbRemplis = nbRemplis + 1
                            Case 3
                                frmA.tbxAlert4.Text = parametres(2)
                                nbRemplis = nbRemplis + 1
                            Case 4
                                frmA.tbxAlert5.Text = parametres(2)
                        End Select
                    End If
                    If ifille = 3 Then
                        Select Case nbRemplis
                            Case 3
                                frmA.tbxAlert4.Text = parametres(3)
                                nbRemplis = nbRemplis + 1
                            Case 4
                                frmA.tbxAlert5.Text = parametres(3)
                        End Select
                    End If
                    If ifille = 4 Then
                        Select Case nbRemplis
                            Case 4
                                frmA.tbxAlert5.Text = parametres(4)
                        End Select
                    End If
                Next
            End If
        End If

        ' The dialog opens modally; without an alert file, all its boxes are empty.
        frmA.ShowDialog()

    End Sub

    ''' <summary>
    ''' Acts only when the label shows text. The border is removed and, if there are bookmarks,
    ''' Form1 hides and OpenBookmarks runs as in cmdBookmarks_Click, but with no message when there
    ''' are none.
    ''' </summary>
    Private Sub lblCurrentAlerts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCurrentAlerts.Click
        On Error Resume Next

        If lblCurrentAlerts.Text <> "" Then

            lblCurrentAlerts.BorderStyle = BorderStyle.None

            OuSuisJe = "inForm1"

            Me.Cursor = Cursors.WaitCursor

            If collBookmarks.Count > 0 Then
                Me.Hide()
                Form3AsBookmark = True
                OpenBookmarks()
            End If

            Me.Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Copies sumNC.txt to sumNCcorrige.txt in four-line records, keeping a record only when its
    ''' third line is not already among the kept lines; the message shows how many records were
    ''' kept. The output is opened for Append, so earlier content stays. A file whose length is not
    ''' a multiple of four lines makes LineInput raise at the end.
    ''' </summary>
    Sub VerifDoubles()
        'verif if doubles in sumNC.txt
        Dim sumNCnouvO As New ArrayList
        Dim igg As Integer

        FileOpen(3, "C:\Windows\xlldc\sumNCcorrige.txt", OpenMode.Append)
        FileOpen(2, "C:\Windows\xlldc\sumNC.txt", OpenMode.Input)
        Do While Not EOF(2)
            Dim line1 As String = LineInput(2)
            Dim line3 As String = LineInput(2)
            Dim line2 As String = LineInput(2)
            Dim line4 As String = LineInput(2)

            ' Contains searches every kept line, not only third lines, so a record is also dropped
            ' when its third line equals the first, second or fourth line of a kept record.
            If Not sumNCnouvO.Contains(line2) Then
                sumNCnouvO.Add(line1)
                sumNCnouvO.Add(line3)
                sumNCnouvO.Add(line2)
                sumNCnouvO.Add(line4)
                igg = igg + 1
                PrintLine(3, line1)
                PrintLine(3, line3)
                PrintLine(3, line2)
                PrintLine(3, line4)
            End If
        Loop
        FileClose(2)
        FileClose(3)

        MsgBox(igg.ToString)

    End Sub

    'Partie qui produira Reg pour demo + suj + ftidr
    Sub CreationSumFileEtFtidrPourDemo()

        ' Needs collSumFile loaded and C:\lldcDemo\suj.txt in "name<TAB>count" form, as
        ' RemplissageNombreResultatsParSujet writes it. For each subject, the groups of eight
        ' items whose item i+1 contains "@name@" are counted. The first maxResultats(count) of
        ' them go to reg.txt as items i+1, i+3, i+5 and i+7, and the document named by jodecrypt
        ' of item i+7 is copied to ftidrDemo.
        Dim rege As New ArrayList
        Dim suje As New ArrayList
        Dim ie As Integer

        FileOpen(1, "C:\lldcDemo\suj.txt", OpenMode.Input) 'not to be put in the program, or choose which suj.txt to use... Default Windows/xlldc/suj.txt
        Do While Not EOF(1)
            suje.Add(LineInput(1))
            ie = ie + 1
        Loop

        Dim i As Integer
        Dim onereg As String
        Dim ij As Integer
        Dim ifacno1 As Integer
        Dim ifacno As Integer

        FileClose(1)

        FileOpen(2, "C:\lldcDemo\reg.txt", OpenMode.Append)

        For Each onereg In suje
            Dim line() As String = Split(onereg, vbTab)

            Dim onsj As String = line(0)
            Dim ifacref As String = line(1)

            ie = ie + 1

            For i = 0 To collSumFile.Count - 1 Step 8

                Dim oneline1 As String = collSumFile.Item(i + 1)
                Dim oneline3 As String = collSumFile.Item(i + 3)
                Dim oneline5 As String = collSumFile.Item(i + 5)
                Dim oneline7 As String = collSumFile.Item(i + 7)

                ' The @ on both sides keeps a subject from matching inside a longer one: "*@tax@*"
                ' matches "@rent@tax@" but not "@taxes@".
                If oneline1 Like "*@" & onsj & "@*" Then

                    ifacno = ifacno + 1

                    ij = maxResultats(ifacref)

                    ' Example: a subject line with count 45 gives maxResultats 3, so its first
                    ' three matching groups are written and copied, and any later matches are only
                    ' counted.
                    If ifacno <= ij Then
                        PrintLine(2, oneline1)
                        PrintLine(2, oneline3)
                        PrintLine(2, oneline5)
                        PrintLine(2, oneline7)

                        'Le addition suivante pour avoir fichiers ftidr
                        IO.File.Copy("C:\lldc\ftidr\" & jodecrypt(oneline7), "C:\lldcDemo\ftidrDemo\" & jodecrypt(oneline7), True)

                        ifacno1 = ifacno1 + 1

                    End If

                End If

            Next
            ' The counter restarts for each subject, while ifacno1 keeps the total written across
            ' all subjects.
            ifacno = 0

        Next

        FileClose(2)

    End Sub
    'Resultant Show max files
    Function maxResultats(ByVal occurences As String) As Integer

        Dim lireasci As Integer
        Dim imax As Integer

        ' Val reads the leading number, so "45" and "45 items" both give 45, and text with no
        ' leading digit gives 0. Zero or a negative count matches no case and returns 0, so
        ' nothing is written for that subject. Above 100 the limit is 3 percent, which CInt rounds
        ' to the nearest even integer on .5: 250 gives 7.5, rounded to 8, and 150 gives 4.5,
        ' rounded to 4.
        lireasci = Val(occurences)
        Select Case lireasci
            Case 1 To 20
                imax = 1
            Case 21 To 40
                imax = 2
            Case 41 To 60
                imax = 3
            Case 61 To 100
                imax = 4
            Case Is > 100
                imax = CInt(lireasci * 0.03)
        End Select

        Return imax

    End Function

    'Partie remplissage nombre r sultats par sujets dans suj
    Sub RemplissageNombreResultatsParSujet()
        ' For each subject name in lldcsuj.idr, counts the groups of collSumFile whose item i+1
        ' contains "@name@" and appends "name<TAB>count" to C:\lldcDemo\suj.txt, which
        ' CreationSumFileEtFtidrPourDemo reads next. collSumFile must already be loaded; the
        ' message shows the number of subjects.
        Dim rege As New ArrayList
        Dim suje As New ArrayList

        Dim i As Integer
        Dim ie As Integer
        Dim onereg As String
        Dim ifacnom1 As Integer

        FileOpen(1, "C:\lldc\lldcsuj.idr", OpenMode.Input)
        Do While Not EOF(1)
            rege.Add(LineInput(1))
            ie = ie + 1
        Loop

        FileClose(1)

        FileOpen(2, "C:\lldcDemo\suj.txt", OpenMode.Append)

        For Each onereg In rege

            ie = ie + 1

            For i = 0 To collSumFile.Count - 1 Step 8
                Dim oneline1 As String = collSumFile.Item(i + 1)

                If oneline1 Like "*@" & onereg & "@*" Then
                    ifacnom1 = ifacnom1 + 1
                End If
            Next

            suje.Add(onereg & vbTab & ifacnom1.ToString)

            PrintLine(2, onereg & vbTab & ifacnom1.ToString)

            ' The count restarts for each subject, so every line holds that subject's own total.
            ifacnom1 = 0

        Next

        FileClose(2)

        MsgBox(rege.Count)

    End Sub
    Sub ExtractListeJugesFromRegFile()

        'Extract juges from reg.txt. Produce jug.txt
        'supposition: reg.txt file correct, 

        Dim rej As New ArrayList
        Dim ie As Integer
        Dim i As Integer
        Dim oneline3 As String
        Dim tabLigne() As String
        Dim oneline31 As String

        ' Reads C:\lldcDemo\reg.txt in four-line records, the layout
        ' CreationSumFileEtFtidrPourDemo writes, and collects the distinct names in the second
        ' line of each record; that line came from item i+3 of the summary groups. The names are
        ' appended to jug.txt in first-seen order.
        FileOpen(1, "C:\lldcDemo\reg.txt", OpenMode.Input)

        Do While Not EOF(1)

            Dim line1 As String = LineInput(1)
            oneline3 = LineInput(1)
            Dim line4 As String = LineInput(1)
            Dim line5 As String = LineInput(1)

            ' Split already removes the separators: "@A@B@" gives "", "A", "B", "", and only A and
            ' B are kept. A name already collected is skipped, matched exactly, including letter
            ' case.
            tabLigne = Split(oneline3, "@")

            For Each oneline31 In tabLigne

                oneline31 = oneline31.Replace("@", "")

                If Not oneline31 = "" And Not rej.Contains(oneline31) Then
                    rej.Add(oneline31)
                End If
            Next

            ie = ie + 1

        Loop

        FileClose(1)

        FileOpen(2, "C:\lldcDemo\jug.txt", OpenMode.Append)

        For Each oneline31 In rej

            PrintLine(2, oneline31)

        Next

        FileClose(2)
        MsgBox(rej.Count)

    End Sub

    Sub RemplissageNombreResultatsParJuge()
        'to be applied only for the above register where only 2 juges per case listed

        Dim rej As New ArrayList
        Dim reju As New ArrayList

        Dim i As Integer
        Dim ie As Integer
        Dim oneirej As String
        Dim ifacir As Integer

        ' Reads bare names from jugSeuls.txt and appends "name<TAB>count" to jug.txt, counting the
        ' groups whose item i+3 contains "@name@". ExtractListeJugesFromRegFile also appends to
        ' jug.txt, so running both puts both kinds of line in the same file.
        FileOpen(1, "C:\lldcDemo\jugSeuls.txt", OpenMode.Input)

        Do While Not EOF(1)
            rej.Add(LineInput(1))
        Loop

        FileClose(1)

        FileOpen(3, "C:\lldcDemo\jug.txt", OpenMode.Append)

        For Each oneirej In rej

            For i = 0 To collSumFile.Count - 1 Step 8
                Dim oneline3 As String = collSumFile.Item(i + 3)

                If oneline3 Like "*@" & oneirej & "@*" Then
                    ifacir = ifacir + 1
                End If
            Next

            PrintLine(3, oneirej & vbTab & ifacir.ToString)
            ifacir = 0

        Next

        FileClose(3)

        MsgBox(rej.Count)

    End Sub

    ''' <summary>
    ''' btnDemoFiles is hidden in the designer, so this runs only if the button is made visible.
    ''' </summary>
    Private Sub btnDemoFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDemoFiles.Click
        ReduireTailleFichiers()
    End Sub

    Public Sub ReduireTailleFichiers()

        ' Copies each file of this fixed ftidr folder into a parallel ftidrNouveau folder, keeping
        ' at most the first 1750 characters; the message shows how many files were cut and how
        ' many were kept whole.
        Dim files = IO.Directory.GetFiles("C:\Users\Toshiba\Desktop\DocsDemoC\xlldc\ftidr")

        Dim txtFile As String
        Dim txtFileLeft As String
        Dim fileouNouveau As String
        Dim imoins As Integer
        Dim imoin As Integer

        For Each fichier As String In files
            'files are idrs - first read file, then take first 1750 chars, then write to a new ftidrnouveau

            txtFile = IO.File.ReadAllText(fichier, System.Text.Encoding.Default)

            If txtFile.Length > 1750 Then
                imoins = imoins + 1
                txtFileLeft = Strings.Left(txtFile, 1750)
            Else
                imoin = imoin + 1
                txtFileLeft = txtFile
            End If

            ' Replace changes every "ftidr" in the full path, so ...\xlldc\ftidr\12.idr becomes
            ' ...\xlldc\ftidrNouveau\12.idr. The target folder must already exist, and Append adds
            ' to any file left by an earlier run.
            fileouNouveau = fichier.Replace("ftidr", "ftidrNouveau")

            FileOpen(1, fileouNouveau, OpenMode.Append)
            ' Print writes the text without adding a line break, so each copy ends exactly where
            ' the cut ends.
            Print(1, txtFileLeft)
            FileClose(1)

        Next

        FileClose(1)

        MsgBox(imoins.ToString & " - " & imoin.ToString)

    End Sub

    Private Sub btnAbonnement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbonnement.Click

        Dim demandeAbo As String = InputBox("الرجاء تسجيل الأسم ورقم الهاتف", "الإشتراك")

        ' A request of at least five characters is sent with CodeClient in the subject. A
        ' cancelled InputBox returns an empty string, and then nothing is sent or shown.
        If Not demandeAbo = "" And demandeAbo.Length >= 5 Then
            Me.Cursor = Cursors.WaitCursor

            EmailToMyGmail("DEMANDE ABO de " & CodeClient, demandeAbo)

            Me.Cursor = Cursors.Default

            MsgBox("شكرا: سنتصل بكم خلال ثلاثة أيام.")
        End If

    End Sub

    Private Sub rtbxSujets_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbxSujets.TextChanged

    End Sub
End Class
