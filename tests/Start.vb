Imports System.Reflection
Imports System.Text.RegularExpressions
''' <summary>
''' Starts the program once in the test process, as a first start: Form1 downloads the data set
''' from the server stand-in and asks for the user's name. Also the helpers the tests share.
''' </summary>
Module Start
    Private started As Form1
    Public NameAnswer As String = "Tester1"

    Public ReadOnly Property Program As Form1
        Get
            If started Is Nothing Then
                Directory.SetCurrentDirectory(Environment.GetEnvironmentVariable("RUN"))
                SetUpRentenor.My.MySettings.Default.LastUpdate = Today
                UI.Answers.Enqueue(NameAnswer)
                UI.Run(Sub()
                           started = New Form1
                           started.Show()
                       End Sub)
            End If
            Return started
        End Get
    End Property

    ''' <summary>
    ''' Calls a handler or routine of a form that is not public, on the UI thread.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal name As String, ParamArray args() As Object)
        UI.Run(Sub() target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args))
    End Sub

    ''' <summary>
    ''' The newest open form of type T.
    ''' </summary>
    Public Function Newest(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' Runs a subject search from Form1 and waits for the thread it starts. The result files of
    ''' the last search are removed first, as Form3's Return does.
    ''' </summary>
    Public Function SearchSubject(ByVal sujet As String) As Form3
        DeleteAllMomFiles()
        UI.Run(Sub()
                   Program.Enabled = True
                   Program.Show()
                   Program.tbxChoixSujet.Text = sujet
                   Program.cmdSearch.PerformClick()
               End Sub)
        aThread.Join()
        Return Newest(Of Form3)()
    End Function

    ''' <summary>
    ''' Starts the tests' own exe as a separate process (see Child) and returns what it printed.
    ''' </summary>
    Public Function RunChild(ByVal proxy As String, ParamArray args() As String) As String
        Return RunCommand("mono", """" & Environment.GetEnvironmentVariable("ROOT") & "/tests/bin/Debug/net48/Tests.exe"" " & String.Join(" ", args), proxy)
    End Function

    ''' <summary>
    ''' Starts the program in a child as a first start answering name, against a web server on port
    ''' that serves a copy of the server's files as change leaves them, and returns what it printed.
    ''' </summary>
    Public Function StartChildOnChangedServer(ByVal port As Integer, ByVal change As Action(Of String), ByVal name As String) As String
        Dim www As String = Path.Combine(Path.GetTempPath(), "www" & port)
        My.Computer.FileSystem.CopyDirectory(Environment.GetEnvironmentVariable("ROOT") & "/stubs/www", www, True)
        change(www)
        Dim server As Process = Process.Start("mono", """" & Environment.GetEnvironmentVariable("ROOT") & "/stubs/WebServer/bin/Debug/net48/WebServer.exe"" " & port & " " & www)
        Try
            Threading.Thread.Sleep(1500)
            Return RunChild("http://127.0.0.1:" & port, "start", name)
        Finally
            server.Kill()
        End Try
    End Function

    ''' <summary>
    ''' Runs a command from the run folder, with http_proxy set to proxy when given, and returns
    ''' what it printed.
    ''' </summary>
    Public Function RunCommand(ByVal command As String, ByVal args As String, Optional ByVal proxy As String = Nothing) As String
        Dim info As New ProcessStartInfo(command, args) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Environment.GetEnvironmentVariable("RUN")}
        If proxy IsNot Nothing Then info.EnvironmentVariables("http_proxy") = proxy
        Using child As Process = Process.Start(info)
            Dim output As String = child.StandardOutput.ReadToEnd()
            Assert.True(child.WaitForExit(120000))
            Return output
        End Using
    End Function

    ''' <summary>
    ''' Subjects of the mails in the pickup folder, decoded.
    ''' </summary>
    Public Function Mails() As List(Of String)
        Dim subjects As New List(Of String)
        For Each eml As String In Directory.GetFiles("mail/new")
            Dim header As String = Regex.Match(File.ReadAllText(eml), "^Subject: (.*(\r\n[ \t].*)*)", RegexOptions.Multiline).Groups(1).Value
            subjects.Add(Regex.Replace(header.Replace(vbCrLf, ""), "=\?utf-8\?Q\?([^?]*)\?=\s*", Function(m) DecodeQ(m.Groups(1).Value), RegexOptions.IgnoreCase))
        Next
        Return subjects
    End Function

    Private Function DecodeQ(ByVal encoded As String) As String
        Dim bytes As New List(Of Byte)
        Dim i As Integer = 0
        Do While i < encoded.Length
            If encoded(i) = "=" Then
                bytes.Add(Convert.ToByte(encoded.Substring(i + 1, 2), 16))
                i += 3
            Else
                bytes.Add(AscW(If(encoded(i) = "_", " "c, encoded(i))))
                i += 1
            End If
        Loop
        Return Text.Encoding.UTF8.GetString(bytes.ToArray())
    End Function
End Module

''' <summary>
''' All test classes share the one program started in the test process; when they are done,
''' Ending removes the result files of the last search, as the program does when it ends, and stops
''' its UI thread.
''' </summary>
<CollectionDefinition("program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of Ending)
End Class

Public Class Ending
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        DeleteAllMomFiles()
        UI.Quit()
    End Sub
End Class
