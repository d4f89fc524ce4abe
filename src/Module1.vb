Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Module Module1

    Public OuSuisJe As String
    ''' <summary>
    ''' Adds 9 to each character code, so "AB" (65, 66) becomes "JK" (74, 75). jodecrypt subtracts
    ''' the same constant, so the two must keep equal KDecla values to round-trip.
    ''' </summary>
    Public Function jocrypt(ByVal acrypter As String) As String
        On Error Resume Next
        Dim crypted As String
        Dim a As Integer
        Dim KDecla As Integer

        KDecla = 9

        ' Mid is 1-based, so a runs from 0 and a + 1 picks the character. An empty input skips the
        ' loop and returns Nothing.
        For a = 0 To Len(acrypter) - 1
            crypted = crypted + Chr((Asc(Mid(acrypter, a + 1, 1))) + KDecla)
        Next a
        jocrypt = crypted

    End Function
    Public Function jodecrypt(ByVal adecrypter As String) As String
        On Error Resume Next
        Dim decrypted As String
        Dim a As Integer
        Dim KDecla As Integer

        KDecla = 9

        For a = 0 To Len(adecrypter) - 1
            decrypted = decrypted + Chr((Asc(Mid(adecrypter, a + 1, 1))) - KDecla)
        Next a
        jodecrypt = decrypted

    End Function
    ''' <summary>
    ''' Reads records of eight Input fields and copies them to the output. Only the eighth field is
    ''' shifted by jocrypt. The output is opened for Append, so running this twice on the same
    ''' target adds the records again.
    ''' </summary>
    Public Sub FileCrypt(ByVal PathFileACrypter As String, _
    ByVal PathFileCrypte As String)
        On Error Resume Next
        FileOpen(1, PathFileACrypter, OpenMode.Input)
        ' If the source cannot be opened, the sub leaves before touching the output file and shows
        ' no count.
        If Err.Number <> 0 Then Exit Sub
        FileOpen(2, PathFileCrypte, OpenMode.Append)

        Dim index As Long

        Dim grpdecret, mcode, thumbnm, daet, vactn, exefil, decret, cpltact As String
        Dim exefilCrypted As String

        Do Until EOF(1)
            Input(1, thumbnm)
            Input(1, mcode)
            Input(1, grpdecret)
            Input(1, vactn)
            Input(1, daet)
            Input(1, decret)
            Input(1, cpltact)
            Input(1, exefil)

            exefilCrypted = jocrypt(exefil)

            PrintLine(2, thumbnm)
            PrintLine(2, mcode)
            PrintLine(2, grpdecret)
            PrintLine(2, vactn)
            PrintLine(2, daet)
            PrintLine(2, decret)
            PrintLine(2, cpltact)
            PrintLine(2, exefilCrypted)

            ' Counts whole eight-field records, which is the number shown in the message box.
            index = index + 1
        Loop

        FileClose(2)
        FileClose(1)

        MsgBox(index & " items have been crypted")
    End Sub

    ''' <summary>
    ''' The reverse of FileCrypt: it reads the same eight-field layout and restores only the last
    ''' field with jodecrypt. Errors go to the Catch block rather than being skipped.
    ''' </summary>
    Public Sub FileDecrypt(ByVal PathFileADecrypter As String, _
    ByVal PathFileDecrypte As String)
        Dim index As Long

        Dim grpdecret, mcode, thumbnm, daet, vactn, decret, cpltact As String
        Dim exefilCrypted As String

        Try
            FileOpen(1, PathFileADecrypter, OpenMode.Input)
            FileOpen(2, PathFileDecrypte, OpenMode.Append)

            Do Until EOF(1)
                Input(1, thumbnm)
                Input(1, mcode)
                Input(1, grpdecret)
                Input(1, vactn)
                Input(1, daet)
                Input(1, decret)
                Input(1, cpltact)
                Input(1, exefilCrypted)

                PrintLine(2, thumbnm)
                PrintLine(2, mcode)
                PrintLine(2, grpdecret)
                PrintLine(2, vactn)
                PrintLine(2, daet)
                PrintLine(2, decret)
                PrintLine(2, cpltact)
                PrintLine(2, jodecrypt(exefilCrypted))

                index = index + 1
            Loop

            FileClose(2)
            FileClose(1)

            MsgBox(index & " items have been decrypted")
        Catch ex As Exception
            ' Closes both numbers so that later routines can reuse file numbers 1 and 2 after a
            ' failure.
            FileClose(1, 2)
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass FileDecrypt", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when some whole line of suj.txt equals MonSujet. It returns False when there is
    ''' no match, and also when the file cannot be opened, since the default Boolean is False.
    ''' </summary>
    Public Function SujetExiste(ByVal MonSujet As String) As Boolean
        On Error Resume Next

        Dim ligne As String
        Dim fich As String = "C:\Windows\xlldc\suj.txt"

        FileOpen(1, fich, OpenMode.Input)
        ' Under Resume Next a failed EOF test would go on into the loop and never leave it.
        If Err.Number <> 0 Then Exit Function

        Do Until EOF(1)
            ligne = LineInput(1)
            If MonSujet = ligne Then
                SujetExiste = True

                FileClose(1)
                Exit Function
            End If
        Loop
        SujetExiste = False

        FileClose(1)
    End Function

    '############ prefs
    Public TypeRecherche As String
    Public monFont As String
    Public MiseAJour As String

    ''' <summary>
    ''' The prefs file is positional: the first line is TypeRecherche, the second is monFont and the
    ''' third is MiseAJour. Under Resume Next, a missing line or file raises an error that is
    ''' skipped, so the assignment does not happen and the field keeps its earlier value.
    ''' </summary>
    Public Sub ReadPrefs()
        On Error Resume Next


        Dim fso As Object
        fso = CreateObject("scripting.filesystemobject")

        FileOpen(1, "C:\Windows\xlldc\prefs.txt", OpenMode.Input)

        '###########  Type Recherche
        TypeRecherche = LineInput(1)

        '###########  Font
        monFont = LineInput(1)

        '###########  Mise A Jour
        MiseAJour = LineInput(1)

        FileClose(1)
    End Sub

    Public cptrPrint As Short
    Public derStrAChercherInBahsDimn As String
    Public derStrAChercherInMoulakhasYahtawi As String
    Public SujetAChercher As String
    Public AnneeAChercher As String
    Public TribunalAChercher As String
    Public SujetMultiAChercher As String
    Public NumArretAChercher As String
    Public JugeAChercher As String
    Public AnneeDepartAChercher As String
    Public AnneeArriveeAChercher As String
    Public ResumeContientAChercher As String
    Public aThread As Thread
    Public xyz As Object
    Public ABC As Object
    ''' <summary>
    ''' When the clipboard holds more than one line, only the text before the first CRLF is put
    ''' back. For example, "abc" &amp; vbCrLf &amp; "def" becomes "abc".
    ''' </summary>
    Public Sub RestrictCopyingToOneParagraph()
        Try

            Dim tmp As String = Clipboard.GetText()

            If tmp Like "*" & vbCrLf & "*" Then
                Clipboard.Clear()

                ' Doubles the space after these two words in the text that is put back.
                tmp = Replace(tmp, " عن ", " عن  ")
                tmp = Replace(tmp, " على ", " على  ")

                Dim idx As Integer = tmp.IndexOf(vbCrLf)


                ' If the text starts with CRLF, idx is 0, so the clipboard stays cleared and
                ' nothing is put back.
                If idx > 0 Then
                    Clipboard.SetText(Left(tmp, idx))
                End If

            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass RestrictCopyingToOneParagraph", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the base temp file and its numbered copies 1 to 5. DeleteSecondaryMomFiles does the
    ''' same but leaves the base file.
    ''' </summary>
    Public Sub DeleteAllMomFiles()
        Try
            If File.Exists("C:\Windows\Temp\mshmlktjwmm.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm.txt")
            End If
            If File.Exists("C:\Windows\Temp\mshmlktjwmm1.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm1.txt")
            End If

            If File.Exists("C:\Windows\Temp\mshmlktjwmm2.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm2.txt")
            End If
            If File.Exists("C:\Windows\Temp\mshmlktjwmm3.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm3.txt")
            End If
            If File.Exists("C:\Windows\Temp\mshmlktjwmm4.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm4.txt")
            End If
            If File.Exists("C:\Windows\Temp\mshmlktjwmm5.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm5.txt")
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass DeleteAllMomFiles", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    Public Sub DeleteSecondaryMomFiles()
        Try
            If File.Exists("C:\Windows\Temp\mshmlktjwmm1.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm1.txt")
            End If

            If File.Exists("C:\Windows\Temp\mshmlktjwmm2.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm2.txt")
            End If
            If File.Exists("C:\Windows\Temp\mshmlktjwmm3.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm3.txt")
            End If
            If File.Exists("C:\Windows\Temp\mshmlktjwmm4.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm4.txt")
            End If
            If File.Exists("C:\Windows\Temp\mshmlktjwmm5.txt") Then
                File.Delete("C:\Windows\Temp\mshmlktjwmm5.txt")
            End If
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass DeleteSecondaryMomFiles", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    Public ForceArabic As Boolean = True
    Public collBookmarks As New ArrayList
    Public separat As String = "!@#$"
    Public fd As New frmDownload
    Public collSumFile As New ArrayList
    ''' <summary>
    ''' Maps a key by its position on the keyboard. InStr finds the 1-based position in the Latin
    ''' row string, and Mid takes the Arabic character at that position; assigning the result to a
    ''' Char keeps its first character. For example, "a" is at position 13, which gives "ش". The two
    ''' Arabic strings differ only at position 18, so "H" gives "أ" and "h" gives "ا".
    ''' </summary>
    Public Function LatinToArabic(ByVal ch As Char) As Char
        On Error Resume Next
        Dim c As Char
        Dim pos As Integer
        Dim pos2 As Integer
        pos = InStr("QWERTYUIOP{}ASDFGHJKL:ZXCVNM<>?~", ch)
        pos2 = InStr("qwertyuiop[]asdfghjkl;zxcvnm,./`", ch)
        If pos > 0 Then
            c = Mid("ضصثقفغعهخحجدشسيبلأتنمكئءؤرىةوزظذ", pos)
        ElseIf pos2 > 0 Then
            c = Mid("ضصثقفغعهخحجدشسيبلاتنمكئءؤرىةوزظذ", pos2)
        ElseIf ch = """" Or ch = "'" Then
            c = "ط"
        ElseIf ch = "B" Or ch = "b" Then
            SendKeys.Send("لا")
        Else
            c = ch
        End If

        Return c
    End Function
End Module


''' <summary>
''' Holds a self-contained round-trip using DES: the text is encrypted into a file, read back and
''' decrypted, and the result is shown.
''' </summary>
Module Module2
    Public Class FileEncrypt
        ''' <summary>
        ''' Uses UTF-16 so that each character becomes two bytes. The reader in main decodes with
        ''' the same encoding.
        ''' </summary>
        Public Shared Function ConvertStringToByteArray(ByVal s As String) As Byte()
            Dim enc As UnicodeEncoding = New UnicodeEncoding()
            Return enc.GetBytes(s)

        End Function 'ConvertStringToByteArray

        Public Shared Sub main()
            Dim ms As FileStream = New FileStream("c:\encyptedfile.txt", FileMode.Create, FileAccess.Write)
            Dim mfs As FileStream
            Dim str1 As String = "pire"
            Dim str1b() As Byte = FileEncrypt.ConvertStringToByteArray(str1)
            ' A new provider generates its own key and IV. Decryption works only because the same
            ' DES instance creates both transforms.
            Dim DES As DESCryptoServiceProvider = New DESCryptoServiceProvider

            Dim inEncryptor As ICryptoTransform
            Dim inDecryptor As ICryptoTransform

            inEncryptor = DES.CreateEncryptor()
            Dim encrypt_stream As CryptoStream = New CryptoStream(ms, inEncryptor, CryptoStreamMode.Write)

            encrypt_stream.Write(str1b, 0, str1b.Length)
            ' Closing the CryptoStream writes the final padded block and closes ms. This has to
            ' happen before the file is reopened for reading, or the ciphertext would be
            ' incomplete.
            encrypt_stream.Close()

            mfs = New FileStream("c:\encyptedfile.txt", FileMode.Open, FileAccess.Read)
            inDecryptor = DES.CreateDecryptor()
            Dim st As CryptoStream = New CryptoStream(mfs, inDecryptor, CryptoStreamMode.Read)

            Dim decrypt_stream As StreamReader = New StreamReader(st, New UnicodeEncoding)
            Dim f As String = decrypt_stream.ReadToEnd
            decrypt_stream.Close()
            MsgBox(f)
        End Sub
    End Class
End Module
