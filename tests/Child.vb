''' <summary>
''' Entry point of the tests' exe, started by RunChild for the jobs that end the process (End in
''' Form1_Load, ByeBye): "start NAME" starts the program answering NAME and prints "loaded" and the
''' number of courts listed when Form1 is up; "bookmarks B1 B2..." starts it, prints the bookmarks
''' it read, keeps B1 B2... and ends through ByeBye.
''' </summary>
Module Child
    Sub Main(ByVal args() As String)
        If args(0) = "start" Then
            SetUpRentenor.My.MySettings.Default.NomUser = ""
            Start.NameAnswer = args(1)
        End If
        Dim f1 As Form1 = Start.Program
        Dim courts As Integer
        UI.Run(Sub() courts = f1.cbxTribunal.Items.Count)
        Console.WriteLine("loaded, " & courts & " courts")
        If args(0) = "bookmarks" Then
            For Each bookmark As String In collBookmarks
                Console.WriteLine(bookmark)
            Next
            collBookmarks.Clear()
            collBookmarks.AddRange(args.Skip(1).ToArray())
            UI.Run(Sub() ByeBye())
        End If
    End Sub
End Module
