''' <summary>
''' What Form3 does with the decision shown: print, save as PDF, open a law article.
''' </summary>
<Collection("program")>
Public Class DecisionTests
    <Fact>
    Sub PrintingALongDecisionGivesAPdfOfSeveralPagesWithItsText()
        Dim f3 As Form3 = SearchSubject("بيع")
        Dim pdfDir As String = Environment.GetEnvironmentVariable("PDF_DIR")
        Dim before As Integer = If(Directory.Exists(pdfDir), Directory.GetFiles(pdfDir, "*.pdf").Length, 0)
        UI.Run(Sub()
                   f3.btnIncrement.PerformClick()
                   f3.btnPrint.PerformClick()
               End Sub)
        Dim printed As String = Nothing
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
        Dim info As String = RunCommand("pdfinfo", """" & printed & """")
        Assert.Contains("Pages:", info)
        Assert.DoesNotMatch("Pages:\s+1\s", info)
        Assert.Contains("20/", RunCommand("pdftotext", """" & printed & """ -"))
    End Sub

    <Fact>
    Sub OpenAsPdfWritesTheDecisionTextOnTheDesktop()
        Dim f3 As Form3 = SearchSubject("إيجار")
        Dim desktop As String = My.Computer.FileSystem.SpecialDirectories.Desktop
        For Each old As String In Directory.GetFiles(desktop, "Rentenor *.pdf")
            File.Delete(old)
        Next
        Dim text As String = Nothing
        UI.Run(Sub()
                   text = f3.rtbxFullTextArret.Text
                   f3.btnSaveAsPdf.PerformClick()
               End Sub)
        Assert.Equal(text, File.ReadAllText(Directory.GetFiles(desktop, "Rentenor *.pdf").Single()))
    End Sub

    <Fact>
    Sub DoubleClickOnAnArticleNumberShowsTheSubscribersMessageOrTheArticle()
        Dim f3 As Form3 = SearchSubject("إيجار")
        Dim doubleClick = Sub()
                              UI.Run(Sub()
                                         f3.rtbxFullTextArret.Select(f3.rtbxFullTextArret.Text.IndexOf("12 من قانون"), 2)
                                     End Sub)
                              Raise(f3, "rtbxFullTextArret_DoubleClick", f3.rtbxFullTextArret, EventArgs.Empty)
                          End Sub
        doubleClick()
        Assert.StartsWith("قراءة نص هذه المادة مخصّص للمشتركين بفهرس التشريع", UI.Seen.Last())
        Dim shown As String = Nothing
        UI.Pending = Sub(f)
                         Dim article As FrmLawArticle = f
                         shown = article.lblLoiEtNumero.Text & "|" & article.rtbxTexteArticle.Text
                         f.Close()
                     End Sub
        isAboT = True
        isAboT2 = True
        collDeclinaisons.Add("الموجبات والعقود@قانون الموجبات")
        miam.AddRange({"ووو" & "الموجبات والعقود", "المادة 12: العقد شريعة المتعاقدين.", "ولا يعدل إلا باتفاقهما.", "المادة 13: نص آخر."})
        Try
            doubleClick()
        Finally
            isAboT = False
            isAboT2 = False
            collDeclinaisons.Clear()
            miam.Clear()
        End Try
        Assert.Equal("قانون الموجبات والعقود|المادة 12: العقد شريعة المتعاقدين." & vbCrLf & "ولا يعدل إلا باتفاقهما.", shown)
    End Sub
End Class
