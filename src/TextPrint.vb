Imports System.Drawing.Printing
''' <summary>
''' Prints a decision's text to the default printer, right to left, wrapping lines and going on to
''' further pages while text remains.
''' </summary>
Public Class TextPrint
    Inherits PrintDocument

    Private ReadOnly texteAImprimer As String
    Private debutPage As Integer

    Public Sub New(ByVal texte As String)
        MyBase.New()
        texteAImprimer = texte
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        MyBase.OnBeginPrint(e)
        debutPage = 0
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Dim caracteres As Integer
        Dim lignes As Integer
        Using police As New Font("Arial", 12)
            Using format As New StringFormat(StringFormatFlags.DirectionRightToLeft)
                Dim reste As String = texteAImprimer.Substring(debutPage)
                Dim zone As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height)
                e.Graphics.MeasureString(reste, police, zone, format, caracteres, lignes)
                e.Graphics.DrawString(reste.Substring(0, caracteres), police, Brushes.Black, e.MarginBounds, format)
            End Using
        End Using
        debutPage += caracteres
        e.HasMorePages = caracteres > 0 And debutPage < texteAImprimer.Length
    End Sub
End Class
