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
        ' In points, as the font: the margins come in hundredths of an inch.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim zone As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Using police As New Font("Arial", 12)
            Using format As New StringFormat(StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.NoWrap Or StringFormatFlags.NoClip)
                Dim hauteur As Single = police.GetHeight(e.Graphics)
                Dim y As Single = zone.Top
                Do While debutPage < texteAImprimer.Length And y + hauteur <= zone.Bottom
                    Dim ligne As String = LigneSuivante(e.Graphics, police, format, zone.Width)
                    e.Graphics.DrawString(ligne, police, Brushes.Black, New RectangleF(zone.X, y, zone.Width, hauteur), format)
                    y += hauteur
                Loop
            End Using
        End Using
        e.HasMorePages = debutPage < texteAImprimer.Length
    End Sub

    ''' <summary>
    ''' The words from debutPage on that fit in one line of the given width, up to the end of the
    ''' paragraph (at least one word); debutPage moves past them and the space or line end after them.
    ''' </summary>
    Private Function LigneSuivante(ByVal g As Graphics, ByVal police As Font, ByVal format As StringFormat, ByVal largeur As Single) As String
        Dim finParagraphe As Integer = texteAImprimer.IndexOf(vbLf, debutPage)
        If finParagraphe < 0 Then finParagraphe = texteAImprimer.Length
        Dim ligne As String = ""
        Dim fin As Integer = debutPage
        Do While fin < finParagraphe
            Dim suivant As Integer = texteAImprimer.IndexOf(" "c, fin + 1)
            If suivant < 0 Or suivant > finParagraphe Then suivant = finParagraphe
            Dim essai As String = texteAImprimer.Substring(debutPage, suivant - debutPage)
            If ligne <> "" And g.MeasureString(essai, police, PointF.Empty, format).Width > largeur Then Exit Do
            ligne = essai
            fin = suivant
        Loop
        debutPage = fin + 1
        Return ligne.TrimEnd(vbCr)
    End Function
End Class
