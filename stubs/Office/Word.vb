' Stand-in for Microsoft Word, a host program that is not on this machine: a plain document that
' holds text, and an export that writes that text to the file it is given.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Microsoft.Office.Interop.Word
    Public Enum WdExportFormat
        wdExportFormatPDF = 17
    End Enum

    Public Enum WdExportOptimizeFor
        wdExportOptimizeForPrint = 0
    End Enum

    Public Enum WdExportRange
        wdExportAllDocument = 0
    End Enum

    Public Enum WdExportItem
        wdExportDocumentContent = 0
    End Enum

    Public Enum WdExportCreateBookmarks
        wdExportCreateNoBookmarks = 0
    End Enum

    <ProgId("Word.Application")>
    Public Class Application
        Public ReadOnly Property Version As String
            Get
                ' Always "12.0" here; Word reports the version installed.
                Return "12.0"
            End Get
        End Property

        Public ReadOnly Property Documents As New Documents

        Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Documents
        Public Function Add() As Document
            Return New Document
        End Function
    End Class

    Public Class Document
        Friend Text As String = ""

        ''' <summary>
        ''' Start and end are ignored, so setting Text replaces the whole document, unlike Word.
        ''' </summary>
        Public Function Range(ByVal debut As Integer, ByVal fin As Integer) As Range
            Return New Range(Me)
        End Function

        Public Sub ExportAsFixedFormat(ByVal OutputFileName As String, ByVal ExportFormat As WdExportFormat, ByVal OpenAfterExport As Boolean,
                                       ByVal OptimizeFor As WdExportOptimizeFor, ByVal Range As WdExportRange, ByVal From As Integer, ByVal [To] As Integer,
                                       ByVal Item As WdExportItem, ByVal IncludeDocProps As Boolean, ByVal KeepIRM As Boolean,
                                       ByVal CreateBookmarks As WdExportCreateBookmarks, ByVal DocStructureTags As Boolean,
                                       ByVal BitmapMissingFonts As Boolean, ByVal UseISO19005_1 As Boolean)
            ' Writes the plain text, not a PDF, and ignores every other argument.
            File.WriteAllText(OutputFileName, Text)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly document As Document

        Friend Sub New(ByVal doc As Document)
            document = doc
        End Sub

        Public Property Text As String
            Get
                Return document.Text
            End Get
            Set(ByVal value As String)
                document.Text = value
            End Set
        End Property
    End Class
End Namespace
