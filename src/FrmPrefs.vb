' Preferences dialog: on load it shows the update mode and search trigger from the shared settings
' MiseAJour and TypeRecherche as radio buttons. Behind a fixed access code typed in tbxAccessCode,
' three admin buttons write files on the desktop and use the send number in tbxNumEnvoi to name
' their outputs. Each of them opens VB file channels 1 and 2 and closes them again in the same
' click. A run of clicks across group boxes, tracked in the Boolean fields, opens frmStats.
#Region "Imports"

Imports System.IO

#End Region

Public Class FrmPrefs
    Inherits System.Windows.Forms.Form

#Region "Variables"

    ''' <summary>
    ''' Progress flags for the click sequence that opens frmStats: un, then deux, then trois must be
    ''' set in turn.
    ''' </summary>
    Private un As Boolean, deux As Boolean, trois As Boolean, quatre As Boolean, cinq As Boolean

#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Form load"
    Private Sub FrmPrefs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' ReadPrefs comes first so that MiseAJour and TypeRecherche hold the stored values
            ' before the radio buttons are set from them.
            ReadPrefs()


            'On affiche les valeurs par défaut
            If MiseAJour = "Auto" Then
                rbAutoUpdate.Checked = True
                btnTahdithManu.Visible = False
            End If
            If MiseAJour = "Manuel" Then
                rbManualUpdate.Checked = True
                btnTahdithManu.Visible = True
            End If
            ' An empty TypeRecherche falls back to the on-topic option, so one search option is
            ' always checked on load.
            If TypeRecherche = "OnTopic" Or TypeRecherche = "" Then
                rbOnChooseTopic.Checked = True
            End If
            If TypeRecherche = "OnButton" Then
                rbOnTanfizAlBahs.Checked = True
            End If
        Catch ex As Exception
            ' Errors are handed to EmailToMyGmail with a tag naming this handler, the exception
            ' text and WinVersion, so the form stays open.
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass FrmPrefs_Load", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub


#End Region


#Region "Le bouton de validation"
    Private Sub btnSavePrefs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSavePrefs.Click
        Try
            'On ferme le formulaire et on retourne à lafficheur
            Me.Close()
        Catch ex As Exception
            EmailToMyGmail(CodeClient & "-" & RegisteredOwner & "-ERR Cass FrmPrefs/btnSavePrefs_Click", ex.ToString & vbCrLf & vbCrLf & WinVersion)
        End Try
    End Sub
#End Region


    Private Sub grbxMiseAJour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grbxMiseAJour.Click
        un = True
        ' Trace: a click here sets un, grbxFonts sets deux, GroupBox1 or grbxEcrans sets trois,
        ' and a second click here finds all three set, opens frmStats and clears the flags.
        If un = True And deux = True And trois = True Then
            Dim frm As New frmStats
            frm.Show()
            un = False
            deux = False
            trois = False
            quatre = False
        End If
    End Sub


    Private Sub grbxFonts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' If un is not yet set, the sequence stays at its start.
        If un = True Then
            deux = True
        Else
            un = False
        End If

    End Sub

    Private Sub GroupBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A click out of order clears un, so the sequence must begin again here.
        If un = True And deux = True Then
            trois = True
        Else
            un = False
        End If

    End Sub

    Private Sub grbxEcrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If un = True And deux = True Then
            trois = True
        Else
            un = False
        End If
    End Sub

    Private Sub btnMnlsum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnlsum.Click
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim motien As String, submotien As String
        Dim numEnvoi As String
        Dim idrVar As String
        Dim locElem As String, locTitle As String, locSummary As String
        Dim locContenu As String, locArticleCode As String
        Dim cptr As Integer

        ' Every admin action runs only when the access box holds this exact code; otherwise the
        ' user is asked for it.
        If tbxAccessCode.Text = "23694" Then 'Admin mode

            'Il faut choisir le numéro d'envoi
            numEnvoi = tbxNumEnvoi.Text

            'To concat into one file
            FileOpen(1, folder + "\" + "lldcsumcrypteMOM.idr", OpenMode.Input)
            ' Input reads comma-delimited fields, so each record is exactly eight fields. Only the
            ' article code and summary are written; the other six are read just to move past them.
            While Not EOF(1)
                cptr = cptr + 1

                Input(1, locElem)
                Input(1, locTitle)
                Input(1, idrVar)
                Input(1, motien)
                Input(1, submotien)
                Input(1, locContenu)
                Input(1, locArticleCode)
                Input(1, locSummary)
                ' The output is reopened and closed for each record, so every pair of lines is on
                ' disk before the next read. For example, three records give six lines and the
                ' message "3 records appended".
                FileOpen(2, folder + "\" + "lldcsum " + numEnvoi + ".idr", OpenMode.Append)
                PrintLine(2, locArticleCode)
                PrintLine(2, locSummary)
                FileClose(2)

            End While
            FileClose(1)

            MsgBox(cptr.ToString + " records appended")

        Else
            MsgBox("enter password")
        End If
    End Sub

    Private Sub btnCryptPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCryptPass.Click
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim record As String
        Dim cptr As Integer
        Dim numEnvoi As String

        If tbxAccessCode.Text = "23694" Then 'Admin mode

            'Il faut choisir le numéro d'envoi
            numEnvoi = tbxNumEnvoi.Text

            FileOpen(1, folder + "\" + "passE.txt", OpenMode.Input)
            FileOpen(2, folder + "\" + "lldcpassC.idr", OpenMode.Append)
            While Not EOF(1)
                record = LineInput(1)

                ' Replace removes every C and every E, so the line "C12E34" becomes "1234" before
                ' it is passed to jocrypt.
                record = Replace(record, "C", "")
                record = Replace(record, "E", "")
                PrintLine(2, jocrypt(record))
                cptr = cptr + 1
            End While
            FileClose(2)
            FileClose(1)
            MsgBox(CStr(cptr) + " passwords crypted")

        Else
            MsgBox("enter password")
        End If

    End Sub

    Private Sub btnFileList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileList.Click
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Dim Cnt As Integer, filenpth As String(), filenm As String, ap As Integer
        Dim numEnvoi As String
        Dim File1 As Integer
        If tbxAccessCode.Text = "23694" Then 'Admin mode

            'Il faut choisir le numéro d'envoi
            If tbxNumEnvoi.Text <> "" Then
                numEnvoi = tbxNumEnvoi.Text
                ' GetFiles returns full paths, so the file name must be cut out of each one below.
                filenpth = Directory.GetFiles(folder + "\" + "ftidrMOM")
                FileOpen(1, folder + "\" + "lldcFileList " + numEnvoi + ".idr", OpenMode.Append)
                For File1 = 0 To UBound(filenpth)
                    ' The pattern is tested against the whole path, so it asks for the .idr
                    ' ending that the ftidrMOM folder name does not have.
                    If filenpth(File1) Like "*.idr" Then
                        ' Example: "...\ftidrMOM\abc.idr" splits at its last backslash into
                        ' "abc.idr", then loses ".idr" and is written as "abc".
                        ap = InStrRev(filenpth(File1), "\")
                        filenm = Mid(filenpth(File1), ap + 1)
                        filenm = Replace(filenm, ".idr", "")
                        PrintLine(1, filenm)
                        Cnt = Cnt + 1
                    End If
                Next

                ' Three fixed names follow the listed files, and the last of them keeps its .idr
                ' ending. This is why the message adds 3 to the count.
                PrintLine(1, "lldcreg.idr")
                PrintLine(1, "lldchel.idr")
                PrintLine(1, "lldcsum " + numEnvoi + ".idr")
                FileClose(1)


                MsgBox(CStr(Cnt) + " + 3 file numbers added")
            Else
                MsgBox("enter numero envoi")
            End If
        Else
            MsgBox("enter password")
        End If
    End Sub

    Private Sub tbxNumEnvoi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxNumEnvoi.Leave
        ' Only text that is not empty and not numeric is rejected. IsNumeric also accepts values
        ' such as "2.5", which then go into the output file names as typed.
        If tbxNumEnvoi.Text <> "" And IsNumeric(tbxNumEnvoi.Text) = False Then
            MsgBox("wrong numero envoi")
            tbxNumEnvoi.Text = ""
            tbxNumEnvoi.Focus()
        End If
    End Sub

    Private Sub rbAutoUpdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAutoUpdate.CheckedChanged
        ' The manual update button is shown only while manual mode is the chosen option.
        btnTahdithManu.Visible = False
    End Sub

    Private Sub rbManualUpdate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbManualUpdate.CheckedChanged
        btnTahdithManu.Visible = True
    End Sub

    Private Sub btnTahdithManu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTahdithManu.Click

    End Sub
End Class
