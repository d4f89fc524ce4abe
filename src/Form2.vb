''' <summary>
''' Detailed search: subjects, judge, years, decision number and words of the summary. The
''' criteria go through Module1 to Form3.RechMulti, which runs on Form3's own thread.
''' </summary>
Public Class Form2

    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Cursor = Cursors.WaitCursor
        Me.Hide()
        ByeBye()
    End Sub

    ''' <summary>
    ''' Fills the lists from the data files, then shows the criteria of the last search, or the
    ''' prompt values while they are unset.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lbxSujets.Items.AddRange(IO.File.ReadAllLines("C:\Windows\xlldc\suj.txt", System.Text.Encoding.Default))
            cbxJuge.Items.AddRange(IO.File.ReadAllLines("C:\Windows\xlldc\jug.txt", System.Text.Encoding.Default))
            Dim annees() As String = IO.File.ReadAllLines("C:\Windows\xlldc\ann.txt", System.Text.Encoding.Default)
            cbxAnneeDepart.Items.AddRange(annees)
            cbxAnneeArrivee.Items.AddRange(annees)

            For Each sujet As String In Split(SujetMultiAChercher, "+")
                If lbxSujets.Items.Contains(sujet) Then lbxSujets.SetSelected(lbxSujets.Items.IndexOf(sujet), True)
            Next
            If JugeAChercher <> "" Then cbxJuge.Text = JugeAChercher
            If AnneeDepartAChercher <> "" Then cbxAnneeDepart.Text = AnneeDepartAChercher
            If AnneeArriveeAChercher <> "" Then cbxAnneeArrivee.Text = AnneeArriveeAChercher
            tbxNumArret.Text = NumArretAChercher
            tbxResumeContient.Text = ResumeContientAChercher
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass Form2_Load", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub

    ''' <summary>
    ''' RechMulti keeps the decisions of the chosen judge, so a search without one is refused.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If cbxJuge.Text = "كل القضاة" Or cbxJuge.Text = "" Then
            MsgBox("الرجاء إختيار قاض على الأقل", MsgBoxStyle.MsgBoxRight, "المرجع كساندر")
            Exit Sub
        End If

        Dim sujets As String = ""
        For Each sujet As String In lbxSujets.SelectedItems
            sujets &= "+" & sujet
        Next
        SujetMultiAChercher = sujets.Trim("+")
        JugeAChercher = cbxJuge.Text
        AnneeDepartAChercher = cbxAnneeDepart.Text
        AnneeArriveeAChercher = cbxAnneeArrivee.Text
        NumArretAChercher = tbxNumArret.Text
        ResumeContientAChercher = tbxResumeContient.Text

        Me.Cursor = Cursors.WaitCursor
        Form3AsBookmark = False
        OuSuisJe = "inForm2"

        Me.Hide()
        Dim MyForm3 As New Form3
        MyForm3.Show()
        aThread = New Threading.Thread(Sub() MyForm3.Invoke(New MethodInvoker(AddressOf MyForm3.RechMulti)))
        aThread.IsBackground = True
        aThread.Start()
    End Sub

    Private Sub cmdRetour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRetour.Click
        Me.Hide()
        Dim formFirst As New Form1
        formFirst.Show()
    End Sub

    Private Sub tbxNumArret_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxNumArret.KeyPress, tbxResumeContient.KeyPress, cbxJuge.KeyPress
        If ForceArabic Then
            e.KeyChar = LatinToArabic(e.KeyChar)
        End If
    End Sub
End Class
