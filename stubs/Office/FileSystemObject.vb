' Stand-in for Windows' Scripting.FileSystemObject, which the program makes with CreateObject.
' Only the members that the program calls, done with System.IO.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Scripting
    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FileExists(ByVal path As String) As Boolean
            Return File.Exists(path)
        End Function

        Public Function FolderExists(ByVal path As String) As Boolean
            Return Directory.Exists(path)
        End Function

        ''' <summary>
        ''' A missing file is ignored here, as File.Delete does, while Scripting's DeleteFile raises
        ''' a file-not-found error.
        ''' </summary>
        Public Sub DeleteFile(ByVal path As String)
            File.Delete(path)
        End Sub

        Public Sub CopyFile(ByVal source As String, ByVal destination As String)
            File.Copy(source, destination, True)
        End Sub

        Public Sub CopyFolder(ByVal source As String, ByVal destination As String)
            Directory.CreateDirectory(destination)
            For Each fichier As String In Directory.GetFiles(source)
                File.Copy(fichier, Path.Combine(destination, Path.GetFileName(fichier)), True)
            Next
            For Each dossier As String In Directory.GetDirectories(source)
                CopyFolder(dossier, Path.Combine(destination, Path.GetFileName(dossier)))
            Next
        End Sub
    End Class
End Namespace
