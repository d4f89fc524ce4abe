''' <summary>
''' The dialogs Form1 opens: alerts, help, preferences, detailed search; and the mails to the vendor.
''' </summary>
<Collection("program")>
Public Class DialogTests
    ''' <summary>
    ''' frmAlerts saves the alerts here encrypted with HibasNum; the tests decrypt it to read them.
    ''' </summary>
    Private ReadOnly alertsFile As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "/Fennotra/Alerts.txt"

    ''' <summary>
    ''' Opens a dialog of Form1 and runs inside on it while it is shown. Form1 is enabled first:
    ''' under Mono a dialog that hid itself leaves the forms below it disabled.
    ''' </summary>
    Private Sub InDialog(ByVal button As Button, ByVal inside As Action(Of Form))
        UI.Pending = inside
        UI.Run(Sub()
                   Program.Enabled = True
                   Program.Show()
                   button.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Sub AlertsAreSavedEncryptedWithBackupLoadedIntoFiveBoxesAndRemovedWhenCleared()
        Dim alerts As String() = {"إيجار", "عمل", "بيع", "تعويض عن الضرر", "بدلات الإيجار"}
        InDialog(Program.btnManageAlerts, Sub(f)
                                              Dim a As frmAlerts = f
                                              For i As Integer = 0 To 4
                                                  ' Boxes tbxAlert1 to tbxAlert5 get the five alerts
                                                  ' in order.
                                                  a.Controls.Find("tbxAlert" & (i + 1), True)(0).Text = alerts(i)
                                              Next
                                              a.btnSaveChanges.PerformClick()
                                          End Sub)
        ' Saving also writes a backup under C:\Windows.
        Assert.True(File.Exists("C:\Windows\BuAlrtsIdr.txt"))
        DecryptFile(HibasNum, alertsFile, "alerts.txt")
        ' Decrypted, the first line holds the three entries taken as subjects and the second the
        ' two taken as free text, each joined by @ and ended by CrLf.
        Assert.Equal("إيجار@عمل@بيع" & vbCrLf & "تعويض عن الضرر@بدلات الإيجار" & vbCrLf, File.ReadAllText("alerts.txt"))
        ' The alerts are also mailed: Mails() must hold "Tester1 alerts".
        Assert.Contains("Tester1 alerts", Mails())
        Dim loaded As New List(Of String)
        InDialog(Program.btnManageAlerts, Sub(f)
                                              Dim a As frmAlerts = f
                                              ' The second opening reads the five boxes back, then
                                              ' empties each with its delete button.
                                              For i As Integer = 1 To 5
                                                  loaded.Add(a.Controls.Find("tbxAlert" & i, True)(0).Text)
                                                  CType(a.Controls.Find("btnDelAlert" & i, True)(0), Button).PerformClick()
                                              Next
                                              a.btnSaveChanges.PerformClick()
                                          End Sub)
        Assert.Equal(alerts, loaded)
        ' Saving with every box empty deletes the alerts file and its backup.
        Assert.False(File.Exists(alertsFile) Or File.Exists("C:\Windows\BuAlrtsIdr.txt"))
    End Sub

    <Fact>
    Sub AlertRulesDropDuplicatesShortEntriesAndShortFreeText()
        Dim a As New frmAlerts
        UI.Run(Sub()
                   a.Show()
                   a.tbxAlert1.Text = "إيجار"
                   a.tbxAlert2.Text = "إيجار"
                   a.tbxAlert3.Text = "عم"
                   a.tbxAlert4.Text = "كلمة قصيرة"
                   a.tbxAlert5.Text = "كلمة"
               End Sub)
        For i As Integer = 1 To 5
            ' Each box's Leave handler is raised in turn, first to fifth, as focus leaving it
            ' would.
            Raise(a, "tbxAlert" & i & "_Leave", a.Controls.Find("tbxAlert" & i, True)(0), EventArgs.Empty)
        Next
        UI.Run(Sub()
                   ' Of the two equal entries only the second stays; the two-letter entry and the
                   ' single word كلمة are emptied; the two-word entry stays.
                   Assert.Equal({"", "إيجار", "", "كلمة قصيرة", ""}, {a.tbxAlert1.Text, a.tbxAlert2.Text, a.tbxAlert3.Text, a.tbxAlert4.Text, a.tbxAlert5.Text})
                   ' Box 2 is labelled as a subject and box 4 as a literal search, and the warning
                   ' is shown.
                   Assert.Equal({"موضوع", "بحث حرفي"}, {a.lblAlert2.Text, a.lblAlert4.Text})
                   Assert.True(a.lblWarning.Visible)
                   a.Close()
               End Sub)
    End Sub

    <Fact>
    Sub HelpShowsTheStatisticsAndEachPageOfHelText()
        Dim pages As New List(Of String)
        Dim hel As String() = File.ReadAllLines("C:\Windows\xlldc\hel.txt")
        InDialog(Program.cmdContents, Sub(f)
                                          Dim h As frmHelp = f
                                          pages.Add(h.tbxHelpDetails.Text)
                                          For Each b As Button In {h.btnHelpSearch, h.btnHelpUpdating, h.btnHelpMuwasafat}
                                              b.PerformClick()
                                              pages.Add(h.tbxHelpDetails.Text)
                                          Next
                                          pages.Add(h.tbxHelpCopyright.Text)
                                          h.Close()
                                      End Sub)
        ' The first page shows the statistics of the data: 8 decisions, the first dated
        ' 15/03/2005.
        Assert.Contains("عدد الأحكام: 8", pages(0))
        Assert.Contains("تاريخ أول حكم: 15/03/2005", pages(0))
        Assert.Equal({hel(5) & vbCrLf & hel(6), hel(7), String.Join(vbCrLf, hel.Take(4)), hel(8)}, pages.Skip(1))
    End Sub

    <Fact>
    Sub PreferencesShowTheChoicesOfPrefsTxt()
        Dim shown As String = Nothing
        InDialog(Program.cmdPrefs, Sub(f)
                                        Dim p As FrmPrefs = f
                                        ' The three values go into one string so a single
                                        ' assertion checks them against prefs.txt.
                                        shown = p.rbOnChooseTopic.Checked & " " & p.rbAutoUpdate.Checked & " " & p.btnTahdithManu.Visible
                                        p.btnSavePrefs.PerformClick()
                                    End Sub)
        Assert.Equal("True True False", shown)
        ' Form1 is enabled again once the preferences are saved.
        UI.Run(Sub() Assert.True(Program.Enabled))
    End Sub

    <Fact>
    Sub DetailedSearchFindsTheJudgesDecisionsOnTheSubjectsOnceAndKeepsOrResetsTheCriteria()
        Dim kept As String = Nothing
        Dim cleared As String = Nothing
        InDialog(Program.cmdRechDet, Sub(f)
                                         Dim f2 As Form2 = f
                                         ' Subjects at indices 1 and 2 are selected; the results
                                         ' label shows them as عمل+شركات, joined by + as cmdSearch
                                         ' builds them.
                                         f2.lbxSujets.SetSelected(1, True)
                                         f2.lbxSujets.SetSelected(2, True)
                                         f2.cbxJuge.Text = "ميشال طعمة"
                                         f2.cmdSearch.PerformClick()
                                     End Sub)
        ' aThread's Invoke returns only when RechMulti has run on Form3's thread, so joining it
        ' waits for the results.
        aThread.Join()
        Dim f3 As Form3 = Newest(Of Form3)()
        UI.Run(Sub()
                   ' The judge and subjects match one decision, number 31.
                   Assert.Equal("1", f3.lblCiffreArretsTotaux.Text)
                   Assert.Contains("القرار رقم 31", f3.rtbxBoldArret.Text)
                   Assert.Contains("عمل+شركات - ميشال طعمة", f3.lblElementsRecherche.Text)
               End Sub)
        ' Back from the results, Form2 is shown with the criteria kept; searching with كل القضاة
        ' is refused, then one with an unknown judge runs.
        UI.Pending = Sub(f)
                         Dim f2 As Form2 = f
                         kept = f2.cbxJuge.Text & "|" & f2.lbxSujets.SelectedItem
                         f2.cbxJuge.Text = "كل القضاة"
                         f2.cmdSearch.PerformClick()
                         f2.cbxJuge.Text = "قاض مجهول"
                         f2.cmdSearch.PerformClick()
                     End Sub
        UI.Run(Sub() f3.btnRetour.PerformClick())
        aThread.Join()
        Assert.Equal("ميشال طعمة|عمل", kept)
        ' The refusal is still the last message, so the second search showed none.
        Assert.Equal("الرجاء إختيار قاض على الأقل", UI.Seen.Last())
        InDialog(Program.cmdRechDet, Sub(f)
                                         Dim f2 As Form2 = f
                                         cleared = f2.cbxJuge.Text & "|" & f2.lbxSujets.SelectedItems.Count & "|" & f2.cbxAnneeDepart.Text
                                         f2.cmdRetour.PerformClick()
                                     End Sub)
        ' These are the values Form2_Load leaves while the criteria are unset: after the unknown
        ' judge's search they were reset.
        Assert.Equal("كل القضاة|0|من:", cleared)
    End Sub

    <Fact>
    Sub SubscriptionRequestIsMailedToTheVendor()
        Dim f1 As Form1 = Start.Program
        UI.Answers.Enqueue("Tester 01-111111")
        UI.Run(Sub()
                   f1.Show()
                   f1.btnAbonnement.PerformClick()
               End Sub)
        ' The thanks message ends the request, and the mail's subject holds DEMANDE ABO with the
        ' user name.
        Assert.Equal("شكرا: سنتصل بكم خلال ثلاثة أيام.", UI.Seen.Last())
        Assert.Contains("DEMANDE ABO de Tester1", Mails())
    End Sub

    <Fact>
    Sub AnnouncementRequestsOfForm1AndForm3AreMailed()
        ' Form1's handler is raised directly, then Form3's button is clicked once its text is set.
        Raise(Program, "btnAnnonceCurrent_Click", Program.btnAnnonceCurrent, EventArgs.Empty)
        Dim f3 As Form3 = SearchSubject("إيجار")
        Dim offer As String = ""
        ' Waits up to ten seconds, 50 times 200 ms, for btnAnnouncement to get its text before
        ' clicking it.
        For i As Integer = 1 To 50
            Threading.Thread.Sleep(200)
            UI.Run(Sub() offer = f3.btnAnnouncement.Text)
            If offer <> "" Then Exit For
        Next
        UI.Run(Sub() f3.btnAnnouncement.PerformClick())
        ' Both mails share this part: today's short date and the user name.
        Dim sent As String = " - " & Today.ToShortDateString & " - Tester1 "
        Assert.Contains("URG (Cass)" & sent & "أطلب عرضاً", Mails())
        Assert.Contains("URG (Cass)" & sent & "أريد الإطّلاع على هذه المجموعات", Mails())
    End Sub

    <Fact>
    Sub EncryptionAndNameCodingGiveBackTheirInput()
        Assert.Equal(":99:7rm{", jocrypt("1001.idr"))
        Assert.Equal("1001.idr", jodecrypt(jocrypt("1001.idr")))
        File.WriteAllText("plain.txt", "سطر أول" & vbCrLf & "second line")
        EncryptFile(HibasNum, "plain.txt", "crypted.txt")
        ' The encrypted bytes differ from the plain ones.
        Assert.NotEqual(File.ReadAllBytes("plain.txt"), File.ReadAllBytes("crypted.txt"))
        ' 500 characters, longer than the result, are written first to show that DecryptFile
        ' replaces the whole file, as CryptFile opens it with FileMode.Create.
        File.WriteAllText("decrypted.txt", New String("x"c, 500))
        DecryptFile(HibasNum, "crypted.txt", "decrypted.txt")
        Assert.Equal(File.ReadAllText("plain.txt"), File.ReadAllText("decrypted.txt"))
    End Sub
End Class
