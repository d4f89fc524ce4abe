''' <summary>
''' What Form3 does with the decision shown: print, save as PDF, open a law article.
''' </summary>
<Collection("program")>
Public Class DecisionTests
    <Fact>
    Sub PrintingALongDecisionPutsAllItsWordsInsideTheMarginsOverFullPages()
        Dim f3 As Form3 = SearchSubject("بيع")
        Dim pdfDir As String = Environment.GetEnvironmentVariable("PDF_DIR")
        ' PDFs already in PDF_DIR are counted so the new print can be told apart; with no folder
        ' the count is zero.
        Dim before As Integer = If(Directory.Exists(pdfDir), Directory.GetFiles(pdfDir, "*.pdf").Length, 0)
        Dim decision As String = Nothing
        UI.Run(Sub()
                   f3.btnIncrement.PerformClick()
                   ' The text is read after btnIncrement, so the kept text is that of the decision
                   ' printed.
                   decision = f3.rtbxFullTextArret.Text
                   f3.btnPrint.PerformClick()
               End Sub)
        Dim printed As String = Nothing
        ' Waits up to 30 seconds, 60 times 500 ms, for one more PDF than before, and takes the
        ' newest by write time.
        For i As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            If Directory.Exists(pdfDir) Then
                Dim pdfs = Directory.GetFiles(pdfDir, "*.pdf").OrderBy(Function(f) File.GetLastWriteTime(f)).ToArray()
                If pdfs.Length > before Then
                    printed = pdfs.Last()
                    Exit For
                End If
            End If
        Next
        Assert.NotNull(printed)
        Threading.Thread.Sleep(1000)
        ' pdftotext garbles the Arabic letters of cups-pdf's fonts, but not where the words stand; the
        ' margins are 72 to 523.4 points across, a glyph's box may pass them by a point.
        Dim pages = Text.RegularExpressions.Regex.Split(RunCommand("pdftotext", "-bbox """ & printed & """ -"), "<page ").Skip(1)
        Dim words = pages.Select(Function(p) Text.RegularExpressions.Regex.Matches(p, "<word xMin=""([\d.]+)"" yMin=""[\d.]+"" xMax=""([\d.]+)""").Cast(Of Text.RegularExpressions.Match)().ToList()).ToList()
        Assert.True(words.Count > 1)
        ' Each page, the last one too, must hold at least three words, so no page comes out empty.
        Assert.All(words, Sub(w) Assert.True(w.Count >= 3, "a page with " & w.Count & " words"))
        ' 71 and 524.4 are the margins 72 and 523.4 widened by one point; with margins of 100
        ' hundredths on a page 827 wide, TextPrint's zone gives 100 × 0.72 = 72 and 727 × 0.72 ≈
        ' 523.4.
        Assert.All(words.SelectMany(Function(w) w), Sub(m) Assert.True(Val(m.Groups(1).Value) >= 71 And Val(m.Groups(2).Value) <= 524.4, m.Value))
        Dim printedWords As Integer = words.Sum(Function(w) w.Count)
        ' At least 90% of the decision's words, split on spaces and line feeds, must be printed.
        Assert.True(printedWords >= 0.9 * decision.Split({" "c, vbLf}, StringSplitOptions.RemoveEmptyEntries).Length, printedWords & " words printed")
    End Sub

    <Fact>
    Sub OpenAsPdfWritesTheDecisionTextOnTheDesktopAndLeavesOtherWordProcessesRunning()
        Dim f3 As Form3 = SearchSubject("إيجار")
        Dim winword As String = Path.Combine(Path.GetTempPath(), "WINWORD")
        File.Copy("/bin/sleep", winword, True)
        ' A process named WINWORD, a copy of sleep for 60 seconds, must still be running after the
        ' export.
        Dim otherWord As Process = Process.Start(winword, "60")
        Dim desktop As String = My.Computer.FileSystem.SpecialDirectories.Desktop
        For Each old As String In Directory.GetFiles(desktop, "Rentenor *.pdf")
            File.Delete(old)
        Next
        Dim text As String = Nothing
        UI.Run(Sub()
                   text = f3.rtbxFullTextArret.Text
                   f3.btnSaveAsPdf.PerformClick()
               End Sub)
        ' The Word export used here writes the plain text, so the file must equal the text box.
        Assert.Equal(text, File.ReadAllText(Directory.GetFiles(desktop, "Rentenor *.pdf").Single()))
        Assert.False(otherWord.WaitForExit(2000))
        otherWord.Kill()
    End Sub

    <Fact>
    Sub DoubleClickOnAnArticleNumberShowsTheSubscribersMessageOrTheArticle()
        Dim f3 As Form3 = SearchSubject("إيجار")
        ' Selects the article number 12 of the first "12 من قانون" and raises the double-click
        ' handler on it.
        Dim doubleClick = Sub()
                              UI.Run(Sub()
                                         f3.rtbxFullTextArret.Select(f3.rtbxFullTextArret.Text.IndexOf("12 من قانون"), 2)
                                     End Sub)
                              Raise(f3, "rtbxFullTextArret_DoubleClick", f3.rtbxFullTextArret, EventArgs.Empty)
                          End Sub
        doubleClick()
        ' With isAboT and isAboT2 False, the subscribers' message is shown and no article opens.
        Assert.StartsWith("قراءة نص هذه المادة مخصّص للمشتركين بفهرس التشريع", UI.Seen.Last())
        Dim shown As New List(Of String)
        ' Keeps the law label and article text of each FrmLawArticle shown, then closes it.
        Dim showArticle = Sub(f As Form)
                              Dim article As FrmLawArticle = f
                              shown.Add(article.lblLoiEtNumero.Text & "|" & article.rtbxTexteArticle.Text)
                              f.Close()
                          End Sub
        isAboT = True
        isAboT2 = True
        ' A law starts at a textesLois line beginning with ووو; the expected article is the two
        ' lines after it joined by CrLf, ending before المادة 13.
        collDeclinaisons.Add("الموجبات والعقود@قانون الموجبات")
        textesLois.AddRange({"ووو" & "الموجبات والعقود", "المادة 12: العقد شريعة المتعاقدين.", "ولا يعدل إلا باتفاقهما.", "المادة 13: نص آخر."})
        Try
            UI.Pending = showArticle
            doubleClick()
            ' The nearest law is taken, here one found 4 characters after the number before one 38 after.
            collDeclinaisons.Clear()
            textesLois.Clear()
            ' Article 12 exists in both laws here, so only the text shown tells which one was
            ' picked.
            collDeclinaisons.AddRange({"أصول المحاكمات المدنية@المحكمة", "الموجبات و العقود@قانون الموجبات"})
            textesLois.AddRange({"ووو" & "أصول المحاكمات المدنية", "المادة 12: نص آخر.", "ووو" & "الموجبات و العقود", "المادة 12: العقد شريعة المتعاقدين."})
            UI.Pending = showArticle
            doubleClick()
        Finally
            isAboT = False
            isAboT2 = False
            collDeclinaisons.Clear()
            textesLois.Clear()
        End Try
        Assert.Equal({"قانون الموجبات والعقود|المادة 12: العقد شريعة المتعاقدين." & vbCrLf & "ولا يعدل إلا باتفاقهما.",
                      "قانون الموجبات و العقود|المادة 12: العقد شريعة المتعاقدين."}, shown)
    End Sub
End Class
