Imports System.Reflection
''' <summary>
''' The first start (data set downloaded, name asked and kept, lists filled) and what ends it.
''' </summary>
<Collection("program")>
Public Class StartTests
    <Fact>
    Sub FirstStartDownloadsTheDataKeepsTheNameAndListsSubjectsCourtsYears()
        Dim f1 As Form1 = Start.Program
        ' The first start is expected to have downloaded 10 files into the data folder and 8 into
        ' its docs subfolder.
        Assert.Equal(10, Directory.GetFiles("C:\Windows\xlldc").Length)
        Assert.Equal(8, Directory.GetFiles("C:\Windows\xlldc\docs").Length)
        ' The name prompt was answered from UI.Answers with "Tester1", and the name is expected to
        ' be kept in the settings.
        Assert.Contains("Please enter your name:", UI.Seen)
        Assert.Equal("Tester1", SetUpRentenor.My.MySettings.Default.NomUser)
        UI.Run(Sub()
                   Assert.Equal({"محكمة التمييز", "محكمة الاستئناف"}, f1.cbxTribunal.Items.Cast(Of String)())
                   Assert.Equal(5, f1.cbxAnnee.Items.Count)
                   Assert.Equal("إيجار", f1.rtbxSujets.Lines(0))
                   Assert.Contains("عرض خاص", f1.rtbxAnnonceCurrent.Text)
               End Sub)
    End Sub

    <Fact>
    Sub NameUnderFiveCharactersEndsTheProgram()
        ' The child process prints "loaded" only when its start completes, so names of four and
        ' five characters mark the boundary.
        Assert.DoesNotContain("loaded", RunChild(Nothing, "start", "abcd"))
        Assert.Contains("loaded", RunChild(Nothing, "start", "abcde"))
    End Sub

    <Fact>
    Sub DemoSwitchOnTheServerEndsTheProgramAtStart()
        ' An empty demo switch file on the copied server is expected to stop the start.
        Assert.DoesNotContain("loaded", StartChildOnChangedServer(8090, Sub(www) File.WriteAllText(www & "/DocsDemoC/DSBLdemoC.txt", ""), "Tester3"))
    End Sub

    <Fact>
    Sub AnnouncementsOfFewerThanSixLinesLeaveTheStartAndItsListsWhole()
        Dim shortAnnouncement As String = "R" & vbCrLf & "عرض خاص" & vbCrLf
        ' The downloaded announcement in the temp folder is overwritten here and restored from the
        ' stub copy in Finally, so later starts see the normal text.
        Dim downloaded As String = Path.Combine(Path.GetTempPath(), "CurrentAnnonce.txt")
        File.WriteAllText(downloaded, shortAnnouncement)
        Try
            ' Each changed server uses its own port and its own "www"+port folder. A count of two
            ' courts shows the start and its lists completed.
            Assert.Contains("loaded, 2 courts", StartChildOnChangedServer(8091, Sub(www) File.WriteAllText(www & "/rentenor/CurrentAnnonce.txt", shortAnnouncement), "Tester4"))
        Finally
            File.Copy(Environment.GetEnvironmentVariable("ROOT") & "/stubs/www/rentenor/CurrentAnnonce.txt", downloaded, True)
        End Try
    End Sub

    <Fact>
    Sub DownloadListRefusesPathsThatLeaveTheFolder()
        Dim check As MethodInfo = GetType(Form1).GetMethod("IsPathInsideFolder", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.True(check.Invoke(Start.Program, {"C:\Windows\xlldc", "C:\Windows\xlldc\docs\1001.idr"}))
        Assert.False(check.Invoke(Start.Program, {"C:\Windows\xlldc", "C:\Windows\xlldc\..\evil.txt"}))
        ' "xlldcX" begins with the same characters as the folder path, so a plain string-prefix
        ' check would wrongly accept it.
        Assert.False(check.Invoke(Start.Program, {"C:\Windows\xlldc", "C:\Windows\xlldcX\a.txt"}))
    End Sub
End Class
