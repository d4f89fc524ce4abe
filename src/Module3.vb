Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' Values shared by the forms, and the routines they call: mail to the vendor, file encryption,
''' server checks, highlighting in the decision boxes, the bookmarks screen and the program's end.
''' </summary>
Module Module3

    ''' <summary>
    ''' "name@count" lines from totsuj.txt and totjug.txt, filled by Form1_Load.
    ''' </summary>
    Public TotauxSujets As New ArrayList
    Public TotauxJuges As New ArrayList
    Public WinVersion As String
    Public RegisteredOwner As String
    Public exSujets As String = ""
    Public exWordSearch As String = ""
    Public alertesSujets As String
    Public alertesWordSearch As String
    ''' <summary>
    ''' Key of the program's encrypted files: sum.txt, the bookmarks and the alerts.
    ''' </summary>
    Public HibasNum As String = "Hb7391"
    Public firstStart As Boolean = True
    Public heureOuverture As Date
    Public WordOlderThan12 As Boolean
    Public Form3AsBookmark As Boolean
    ''' <summary>
    ''' Subscription flags checked before a law article is shown.
    ''' </summary>
    Public isAboT As Boolean
    Public isAboT2 As Boolean
    Public HasNotRenewed As Boolean
    Public textesLois As New ArrayList
    Public collDeclinaisons As New ArrayList

    ''' <summary>
    ''' Mails subject and body to the vendor through the server of the mailSettings in app.config.
    ''' Called from Catch blocks, so it never throws.
    ''' </summary>
    Public Sub EmailToMyGmail(ByVal sujet As String, ByVal corps As String)
        Try
            Using client As New Net.Mail.SmtpClient
                Using message As New Net.Mail.MailMessage
                    message.To.Add("sales@vendor.example")
                    message.Subject = sujet
                    message.Body = corps
                    client.Send(message)
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DES over the whole file, with key and IV made from the key string. outPath is overwritten.
    ''' </summary>
    Public Sub EncryptFile(ByVal cle As String, ByVal inPath As String, ByVal outPath As String)
        CryptFile(cle, inPath, outPath, True)
    End Sub

    Public Sub DecryptFile(ByVal cle As String, ByVal inPath As String, ByVal outPath As String)
        CryptFile(cle, inPath, outPath, False)
    End Sub

    Private Sub CryptFile(ByVal cle As String, ByVal inPath As String, ByVal outPath As String, ByVal crypter As Boolean)
        Dim keyBytes() As Byte = Encoding.ASCII.GetBytes(Left(cle & "Fennotra", 8))
        Dim DES As New DESCryptoServiceProvider
        Dim transform As ICryptoTransform
        If crypter Then
            transform = DES.CreateEncryptor(keyBytes, keyBytes)
        Else
            transform = DES.CreateDecryptor(keyBytes, keyBytes)
        End If
        Dim contenu() As Byte = File.ReadAllBytes(inPath)
        Using outStream As New FileStream(outPath, FileMode.Create, FileAccess.Write)
            Using crypt_stream As New CryptoStream(outStream, transform, CryptoStreamMode.Write)
                crypt_stream.Write(contenu, 0, contenu.Length)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' True when the server at url answers an HTTP request, whatever its status.
    ''' </summary>
    Public Function CheckConnection(ByVal url As String) As Boolean
        Try
            Dim httpReq As Net.WebRequest = Net.WebRequest.Create(url)
            httpReq.Timeout = 10000
            httpReq.GetResponse().Close()
            Return True
        Catch ex As Net.WebException
            Return ex.Response IsNot Nothing
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Marks every occurrence of str in the box: yellow background, dark red text.
    ''' </summary>
    Public Sub RechStrInRtbx(ByVal str As String, ByVal rtbx As RichTextBox)
        ColorStrInRtbx(str, rtbx, Color.Yellow, Color.DarkRed)
    End Sub

    Public Sub PutRtbxStrInYellow(ByVal str As String, ByVal rtbx As RichTextBox)
        RechStrInRtbx(str, rtbx)
    End Sub

    Public Sub PutRtbxStrInBlue(ByVal str As String, ByVal rtbx As RichTextBox)
        ColorStrInRtbx(str, rtbx, Color.Empty, Color.Blue)
    End Sub

    Private Sub ColorStrInRtbx(ByVal str As String, ByVal rtbx As RichTextBox, ByVal fond As Color, ByVal couleur As Color)
        If str = "" Then Exit Sub
        Dim pos As Integer = rtbx.Find(str, 0, RichTextBoxFinds.None)
        Do While pos > -1
            rtbx.Select(pos, str.Length)
            If Not fond.IsEmpty Then rtbx.SelectionBackColor = fond
            rtbx.SelectionColor = couleur
            If pos + str.Length >= rtbx.TextLength Then Exit Do
            pos = rtbx.Find(str, pos + str.Length, RichTextBoxFinds.None)
        Loop
    End Sub

    ''' <summary>
    ''' Typed text as a Like pattern that matches it as written: each [, ?, # and * goes in brackets.
    ''' </summary>
    Public Function LikeLiteral(ByVal typed As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(typed, "[\[?#*]", "[$0]")
    End Function

    ''' <summary>
    ''' Selects the first occurrence of str and scrolls to it.
    ''' </summary>
    Public Sub RechFirstStrInRtbx(ByVal str As String, ByVal rtbx As RichTextBox)
        If str = "" Then Exit Sub
        Dim pos As Integer = rtbx.Find(str, 0, RichTextBoxFinds.None)
        If pos > -1 Then
            rtbx.Select(pos, str.Length)
            rtbx.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' Opens a new Form3 in bookmark mode, listing collBookmarks beside the decision text.
    ''' </summary>
    Public Sub OpenBookmarks()
        Dim frmBookmarks As New Form3
        With frmBookmarks
            .HideControlsInBookmarksForm()
            .btnDelBookmark.Show()
            .btnChangeTitle.Show()
            .GbxRechInBookmarks.Show()
            .ListAllBookmarks()
            .lblElementsRecherche.Text = "عدد الملاحظات والأحكام المحفوظة:  " & collBookmarks.Count
            .Panel1.Width = .lbxBookmarks.Left - .Panel1.Left - 6
            .lbxBookmarks.BringToFront()
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Writes the bookmarks, encrypted, with their backup (both deleted when none is left),
    ''' removes the temporary result files and ends the program.
    ''' </summary>
    Public Sub ByeBye()
        Dim bookmarksLoc As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra\BookmarksAM.txt"
        Dim bookmarksDidr As String = "C:\Windows\BuBkmrksIdr.txt"
        Try
            If File.Exists(bookmarksLoc) Then File.Delete(bookmarksLoc)
            If File.Exists(bookmarksDidr) Then File.Delete(bookmarksDidr)
            If collBookmarks.Count > 0 Then
                Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Fennotra")
                Dim NomFichTempo As String = "C:\Windows\Temp\mshsbkmrkfl.txt"
                If File.Exists(NomFichTempo) Then File.Delete(NomFichTempo)
                FileOpen(78, NomFichTempo, OpenMode.Append)
                For Each bookmark As String In collBookmarks
                    PrintLine(78, bookmark)
                Next
                FileClose(78)
                EncryptFile(HibasNum, NomFichTempo, bookmarksLoc)
                File.Delete(NomFichTempo)
                File.Copy(bookmarksLoc, bookmarksDidr)
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass ByeBye", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
        DeleteAllMomFiles()
        End
    End Sub
End Module
