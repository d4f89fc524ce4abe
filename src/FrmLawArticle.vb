''' <summary>
''' Shows the text of a law article found from a decision (Form3, double-click on an article number).
''' </summary>
Public Class FrmLawArticle

End Class
