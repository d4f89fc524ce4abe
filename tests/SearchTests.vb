''' <summary>
''' Form1's subject list and search, Form3's paging and search within results.
''' </summary>
<Collection("program")>
Public Class SearchTests
    <Fact>
    Sub TypingInTheSubjectBoxNarrowsTheListAndMarksTheText()
        ' Reading Start.Program starts the program on first use, with a download and a name
        ' prompt, and later reads return the same Form1.
        Dim f1 As Form1 = Start.Program
        For Each typed As String In {"ع", "يجا", ""}
            UI.Run(Sub()
                       f1.Show()
                       ' Setting Text in code raises no key events, so the KeyUp handler is
                       ' invoked on its own afterwards, through reflection on the UI thread.
                       f1.tbxChoixSujet.Text = typed
                   End Sub)
            Raise(f1, "tbxChoixSujet_KeyUp", f1.tbxChoixSujet, New KeyEventArgs(Keys.A))
            UI.Run(Sub()
                       If typed = "يجا" Then
                           Assert.Equal({"إيجار"}, f1.rtbxSujets.Lines)
                           ' In "إيجار" the typed "يجا" starts at index 1 and is 3 characters
                           ' long, so this selection covers exactly the matched part, which the
                           ' handler is expected to colour dark red.
                           f1.rtbxSujets.Select(1, 3)
                           Assert.Equal(Drawing.Color.DarkRed, f1.rtbxSujets.SelectionColor)
                       Else
                           ' The one-letter entry and the empty entry are both expected to leave
                           ' all five subjects listed.
                           Assert.Equal(5, f1.rtbxSujets.Lines.Length)
                       End If
                   End Sub)
        Next
    End Sub

    <Fact>
    Sub TypingMapsLatinKeysToArabicWhileSwitchedOn()
        Dim f1 As Form1 = Start.Program
        ' The KeyPress handler rewrites KeyChar in this same args object, so the mapped character
        ' is read back from it after the call.
        Dim arabic As New KeyPressEventArgs("j"c)
        Raise(f1, "tbxChoixSujet_KeyPress", f1.tbxChoixSujet, arabic)
        Assert.Equal("ت"c, arabic.KeyChar)
        ' A double-click on Label1 switches the mapping off. The second double-click switches it
        ' back on, so later tests start in the default state.
        Raise(f1, "Label1_DoubleClick", f1.Label1, EventArgs.Empty)
        Dim latin As New KeyPressEventArgs("j"c)
        Raise(f1, "tbxChoixSujet_KeyPress", f1.tbxChoixSujet, latin)
        Raise(f1, "Label1_DoubleClick", f1.Label1, EventArgs.Empty)
        Assert.Equal("j"c, latin.KeyChar)
    End Sub

    <Fact>
    Sub SubjectSearchShowsTheCountTheFirstDecisionAndTheFullCollectionCount()
        Dim f3 As Form3 = SearchSubject("إيجار")
        UI.Run(Sub()
                   ' Three decisions match, the first is shown, and the last label is expected to
                   ' end with the count for the whole collection.
                   Assert.Equal("3", f3.lblCiffreArretsTotaux.Text)
                   Assert.Equal("1", f3.tbxCiffreArretDisplayed.Text)
                   Assert.Contains("القرار رقم 14", f3.rtbxBoldArret.Text)
                   Assert.Contains("فسخ عقد الإيجار", f3.rtbxFullTextArret.Text)
                   Assert.EndsWith(": 154", f3.lblResInFullVersion.Text)
                   Assert.Contains("إيجار - كل المحاكم", f3.lblElementsRecherche.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SearchWithNoResultSaysSoAndLeavesOnlyReturn()
        Dim f3 As Form3 = SearchSubject("غير موجود")
        ' UI.Seen gets the text of each message box the UI timer closes, so its last entry is the
        ' box this search opened.
        Assert.Equal("لا يوجد احكام لهذا البحث", UI.Seen.Last())
        UI.Run(Sub()
                   Assert.False(f3.btnPrint.Enabled)
                   Assert.True(f3.btnRetour.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub PagingByButtonsAndArrowKeysStaysWithinTheResults()
        Dim f3 As Form3 = SearchSubject("إيجار")
        Dim steps As New List(Of String)
        Dim page = Sub(action As Action)
                       UI.Run(action)
                       ' Each step records the shown position joined to the second line of the
                       ' bold text, which holds the decision number and date.
                       UI.Run(Sub() steps.Add(f3.tbxCiffreArretDisplayed.Text & Split(f3.rtbxBoldArret.Text, vbLf)(1)))
                   End Sub
        page(Sub() f3.btnIncrement.PerformClick())
        UI.Run(Sub() Assert.EndsWith("سقف المأجور، وإلزامه بالإصلاح", f3.rtbxBoldArret.Text))
        page(Sub() Raise(f3, "Form3_KeyDown", f3, New KeyEventArgs(Keys.Right)))
        page(Sub() Raise(f3, "Form3_KeyDown", f3, New KeyEventArgs(Keys.Right)))
        page(Sub() f3.btnDecrement.PerformClick())
        page(Sub() Raise(f3, "Form3_KeyDown", f3, New KeyEventArgs(Keys.Left)))
        page(Sub() Raise(f3, "Form3_KeyDown", f3, New KeyEventArgs(Keys.Left)))
        ' Trace: 1 to 2 (increment), 2 to 3 (Right), stays 3 at the last result (Right), 3 to 2
        ' (decrement), 2 to 1 (Left), stays 1 at the first (Left). Spaces are stripped before
        ' comparing.
        Assert.Equal({"2القراررقم203تاريخ10/05/2006", "3القراررقم57تاريخ22/02/2007", "3القراررقم57تاريخ22/02/2007",
                      "2القراررقم203تاريخ10/05/2006", "1القراررقم14تاريخ15/03/2005", "1القراررقم14تاريخ15/03/2005"},
                     steps.Select(Function(s) s.Replace(" ", "").Trim()))
    End Sub

    <Fact>
    Sub SearchWithinResultsAddsALevelShowsItAndDeletingGoesBackToTheBase()
        Dim f3 As Form3 = SearchSubject("إيجار")
        UI.Run(Sub()
                   f3.tbxBahsDimn.Text = "[تعويض"
                   f3.btnBahsDimn.PerformClick()
                   f3.tbxBahsDimn.Text = "تعويض"
                   f3.btnBahsDimn.PerformClick()
                   ' The list is expected to hold the base search and a single sub-search, so only
                   ' one of the two clicks adds a level.
                   Assert.Equal(2, f3.lbxBahsDimn.Items.Count)
                   Assert.Equal("2", f3.lblCiffreArretsTotaux.Text)
                   ' LastIndexOf finds the last match in the full text. The length 5 is the length
                   ' of "تعويض", so the selection is one whole highlighted match.
                   f3.rtbxFullTextArret.Select(f3.rtbxFullTextArret.Text.LastIndexOf("تعويض"), 5)
                   Assert.Equal(Drawing.Color.DarkRed, f3.rtbxFullTextArret.SelectionColor)
                   ' Selecting a list entry switches the shown results to that level: 3 for the
                   ' base and 2 for the sub-search.
                   f3.lbxBahsDimn.SelectedIndex = 0
                   Assert.Equal("3", f3.lblCiffreArretsTotaux.Text)
                   f3.lbxBahsDimn.SelectedIndex = 1
                   Assert.Equal("2", f3.lblCiffreArretsTotaux.Text)
                   ' Deleting the selected sub-search goes back to the base results.
                   f3.btnDeleteSubTopics.PerformClick()
                   Assert.Equal(1, f3.lbxBahsDimn.Items.Count)
                   Assert.Equal("3", f3.lblCiffreArretsTotaux.Text)
                   f3.tbxBahsDimn.Text = "تعويض"
                   f3.btnBahsDimn.PerformClick()
                   ' With the base entry selected, delete still leaves that one entry and the
                   ' base's three results.
                   f3.lbxBahsDimn.SelectedIndex = 0
                   f3.btnDeleteSubTopics.PerformClick()
                   Assert.Equal(1, f3.lbxBahsDimn.Items.Count)
                   Assert.Equal("3", f3.lblCiffreArretsTotaux.Text)
                   Assert.Contains("فسخ عقد الإيجار", f3.rtbxFullTextArret.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SearchesWithoutSubjectWithoutTermOrPastFourLevelsAreRefused()
        UI.Run(Sub()
                   Program.Enabled = True
                   Program.Show()
                   Program.tbxChoixSujet.Text = ""
                   ' PerformClick does nothing on a control that cannot be selected, so Form1 is
                   ' enabled and shown before the click.
                   Program.cmdSearch.PerformClick()
               End Sub)
        Assert.Equal("الرجاء إختيار موضوع على الأقل", UI.Seen.Last())
        Dim f3 As Form3 = SearchSubject("إيجار")
        Dim search = Function(term As String) As String
                         UI.Run(Sub()
                                    f3.tbxBahsDimn.Text = term
                                    f3.btnBahsDimn.PerformClick()
                                End Sub)
                         ' Returns the text of the newest recorded box. This only reflects the
                         ' given term when the click opened a box.
                         Return UI.Seen.Last()
                     End Function
        Assert.Equal("الرجاء ادخال كلمة او جملة", search(" "))
        ' A blank term and a one-letter term are refused with different messages.
        Assert.Equal("الرجاء ادخال حرفين أو أكثر", search("ع"))
        For Each term As String In {"المستأجر", "العقد", "تعويض", "الإيجار"}
            search(term)
        Next
        ' The base entry plus the four accepted terms make five entries. A fifth term is then
        ' refused with the four-level limit message.
        UI.Run(Sub() Assert.Equal(5, f3.lbxBahsDimn.Items.Count))
        Assert.StartsWith("الحد الأقصى هو 4 مستويات", search("فسخ"))
    End Sub
End Class
