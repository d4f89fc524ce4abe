<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmStats
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblAkherIrsal As System.Windows.Forms.Label
    Friend WithEvents lblAdadAlAhkam As System.Windows.Forms.Label
    Friend WithEvents lblTarikhAwalHukm As System.Windows.Forms.Label
    Friend WithEvents lblTarikhAkherHukm As System.Windows.Forms.Label
    Friend WithEvents lblAdadlAlMawadih As System.Windows.Forms.Label
    Friend WithEvents lblAdadlAlQudat As System.Windows.Forms.Label
    Friend WithEvents btnRetour As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.lblAkherIrsal = New System.Windows.Forms.Label()
		Me.lblAdadAlAhkam = New System.Windows.Forms.Label()
		Me.lblTarikhAwalHukm = New System.Windows.Forms.Label()
		Me.lblTarikhAkherHukm = New System.Windows.Forms.Label()
		Me.lblAdadlAlMawadih = New System.Windows.Forms.Label()
		Me.lblAdadlAlQudat = New System.Windows.Forms.Label()
		Me.btnRetour = New System.Windows.Forms.Button()
		Me.btnVerifNumDocsMOM = New System.Windows.Forms.Button()
		Me.btnFileCrypt = New System.Windows.Forms.Button()
		Me.btnVerifNumDocsALL = New System.Windows.Forms.Button()
		Me.btnVerifSUJetJUG = New System.Windows.Forms.Button()
		Me.lblCounter = New System.Windows.Forms.Label()
		Me.btnAppendNonCrypte = New System.Windows.Forms.Button()
		Me.btnVerifSUJetJUGALL = New System.Windows.Forms.Button()
		Me.btnFileList = New System.Windows.Forms.Button()
		Me.tbxAccessCode = New System.Windows.Forms.TextBox()
		Me.tbxNumEnvoi = New System.Windows.Forms.TextBox()
		Me.btnCryptPass = New System.Windows.Forms.Button()
		Me.btnUpdateFolders = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'lblAkherIrsal
		'
		Me.lblAkherIrsal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lblAkherIrsal.ForeColor = System.Drawing.Color.LemonChiffon
		Me.lblAkherIrsal.Location = New System.Drawing.Point(8, 8)
		Me.lblAkherIrsal.Name = "lblAkherIrsal"
		Me.lblAkherIrsal.Size = New System.Drawing.Size(200, 24)
		Me.lblAkherIrsal.TabIndex = 0
		'
		'lblAdadAlAhkam
		'
		Me.lblAdadAlAhkam.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lblAdadAlAhkam.ForeColor = System.Drawing.Color.LemonChiffon
		Me.lblAdadAlAhkam.Location = New System.Drawing.Point(8, 40)
		Me.lblAdadAlAhkam.Name = "lblAdadAlAhkam"
		Me.lblAdadAlAhkam.Size = New System.Drawing.Size(200, 24)
		Me.lblAdadAlAhkam.TabIndex = 1
		'
		'lblTarikhAwalHukm
		'
		Me.lblTarikhAwalHukm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lblTarikhAwalHukm.ForeColor = System.Drawing.Color.LemonChiffon
		Me.lblTarikhAwalHukm.Location = New System.Drawing.Point(8, 72)
		Me.lblTarikhAwalHukm.Name = "lblTarikhAwalHukm"
		Me.lblTarikhAwalHukm.Size = New System.Drawing.Size(200, 24)
		Me.lblTarikhAwalHukm.TabIndex = 2
		'
		'lblTarikhAkherHukm
		'
		Me.lblTarikhAkherHukm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lblTarikhAkherHukm.ForeColor = System.Drawing.Color.LemonChiffon
		Me.lblTarikhAkherHukm.Location = New System.Drawing.Point(8, 104)
		Me.lblTarikhAkherHukm.Name = "lblTarikhAkherHukm"
		Me.lblTarikhAkherHukm.Size = New System.Drawing.Size(200, 24)
		Me.lblTarikhAkherHukm.TabIndex = 3
		'
		'lblAdadlAlMawadih
		'
		Me.lblAdadlAlMawadih.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lblAdadlAlMawadih.ForeColor = System.Drawing.Color.LemonChiffon
		Me.lblAdadlAlMawadih.Location = New System.Drawing.Point(8, 128)
		Me.lblAdadlAlMawadih.Name = "lblAdadlAlMawadih"
		Me.lblAdadlAlMawadih.Size = New System.Drawing.Size(200, 24)
		Me.lblAdadlAlMawadih.TabIndex = 4
		'
		'lblAdadlAlQudat
		'
		Me.lblAdadlAlQudat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.lblAdadlAlQudat.ForeColor = System.Drawing.Color.LemonChiffon
		Me.lblAdadlAlQudat.Location = New System.Drawing.Point(8, 152)
		Me.lblAdadlAlQudat.Name = "lblAdadlAlQudat"
		Me.lblAdadlAlQudat.Size = New System.Drawing.Size(200, 24)
		Me.lblAdadlAlQudat.TabIndex = 5
		'
		'btnRetour
		'
		Me.btnRetour.BackColor = System.Drawing.Color.Silver
		Me.btnRetour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnRetour.Location = New System.Drawing.Point(64, 184)
		Me.btnRetour.Name = "btnRetour"
		Me.btnRetour.Size = New System.Drawing.Size(72, 24)
		Me.btnRetour.TabIndex = 6
		Me.btnRetour.Text = "عودة"
		'
		'btnVerifNumDocsMOM
		'
		Me.btnVerifNumDocsMOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnVerifNumDocsMOM.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnVerifNumDocsMOM.Location = New System.Drawing.Point(0, 272)
		Me.btnVerifNumDocsMOM.Name = "btnVerifNumDocsMOM"
		Me.btnVerifNumDocsMOM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnVerifNumDocsMOM.Size = New System.Drawing.Size(216, 32)
		Me.btnVerifNumDocsMOM.TabIndex = 7
		Me.btnVerifNumDocsMOM.Text = "1/Comparaison des Num. de Docs entre  lldcsumMOM.idr et  ftidrMOM - Desktop"
		'
		'btnFileCrypt
		'
		Me.btnFileCrypt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnFileCrypt.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnFileCrypt.Location = New System.Drawing.Point(0, 336)
		Me.btnFileCrypt.Name = "btnFileCrypt"
		Me.btnFileCrypt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnFileCrypt.Size = New System.Drawing.Size(216, 32)
		Me.btnFileCrypt.TabIndex = 8
		Me.btnFileCrypt.Text = "2/Cryptage  lldcsumMOM.idr - Desktop ET Append sur C:\lldc\lldcsum.idr"
		'
		'btnVerifNumDocsALL
		'
		Me.btnVerifNumDocsALL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnVerifNumDocsALL.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnVerifNumDocsALL.Location = New System.Drawing.Point(0, 400)
		Me.btnVerifNumDocsALL.Name = "btnVerifNumDocsALL"
		Me.btnVerifNumDocsALL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnVerifNumDocsALL.Size = New System.Drawing.Size(216, 32)
		Me.btnVerifNumDocsALL.TabIndex = 9
		Me.btnVerifNumDocsALL.Text = "3/Comparaison des Num. de Docs entre  lldc/ lldcsum.idr et lldc/ ftidr"
		'
		'btnVerifSUJetJUG
		'
		Me.btnVerifSUJetJUG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnVerifSUJetJUG.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnVerifSUJetJUG.Location = New System.Drawing.Point(0, 240)
		Me.btnVerifSUJetJUG.Name = "btnVerifSUJetJUG"
		Me.btnVerifSUJetJUG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnVerifSUJetJUG.Size = New System.Drawing.Size(216, 32)
		Me.btnVerifSUJetJUG.TabIndex = 10
		Me.btnVerifSUJetJUG.Text = "0/Verification des SUJ et JUG entre lldcsumMOM.idr et C:\lldcsuj - C:\lldcjug"
		'
		'lblCounter
		'
		Me.lblCounter.Location = New System.Drawing.Point(160, 168)
		Me.lblCounter.Name = "lblCounter"
		Me.lblCounter.Size = New System.Drawing.Size(56, 24)
		Me.lblCounter.TabIndex = 11
		Me.lblCounter.Visible = False
		'
		'btnAppendNonCrypte
		'
		Me.btnAppendNonCrypte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnAppendNonCrypte.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnAppendNonCrypte.Location = New System.Drawing.Point(0, 304)
		Me.btnAppendNonCrypte.Name = "btnAppendNonCrypte"
		Me.btnAppendNonCrypte.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnAppendNonCrypte.Size = New System.Drawing.Size(216, 32)
		Me.btnAppendNonCrypte.TabIndex = 12
		Me.btnAppendNonCrypte.Text = "1bis/Append lldcsumMOM.idr - Desktop sur C:\lldc\lldcsumNONCRYPTE.idr"
		'
		'btnVerifSUJetJUGALL
		'
		Me.btnVerifSUJetJUGALL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnVerifSUJetJUGALL.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnVerifSUJetJUGALL.Location = New System.Drawing.Point(0, 368)
		Me.btnVerifSUJetJUGALL.Name = "btnVerifSUJetJUGALL"
		Me.btnVerifSUJetJUGALL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnVerifSUJetJUGALL.Size = New System.Drawing.Size(216, 32)
		Me.btnVerifSUJetJUGALL.TabIndex = 13
		Me.btnVerifSUJetJUGALL.Text = "2bis/Verification des SUJ et JUG entre C:\ lldcsum.idr et C:\lldcsuj - C:\lldcjug"
		'
		'btnFileList
		'
		Me.btnFileList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
		Me.btnFileList.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnFileList.Location = New System.Drawing.Point(16, 432)
		Me.btnFileList.Name = "btnFileList"
		Me.btnFileList.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnFileList.Size = New System.Drawing.Size(184, 32)
		Me.btnFileList.TabIndex = 15
		Me.btnFileList.Text = "4/Creation de lldcFileList ##.idr"
		'
		'tbxAccessCode
		'
		Me.tbxAccessCode.Location = New System.Drawing.Point(8, 216)
		Me.tbxAccessCode.Name = "tbxAccessCode"
		Me.tbxAccessCode.Size = New System.Drawing.Size(96, 20)
		Me.tbxAccessCode.TabIndex = 16
		Me.tbxAccessCode.Text = ""
		'
		'tbxNumEnvoi
		'
		Me.tbxNumEnvoi.Location = New System.Drawing.Point(128, 216)
		Me.tbxNumEnvoi.Name = "tbxNumEnvoi"
		Me.tbxNumEnvoi.Size = New System.Drawing.Size(36, 20)
		Me.tbxNumEnvoi.TabIndex = 17
		Me.tbxNumEnvoi.Text = ""
		'
		'btnCryptPass
		'
		Me.btnCryptPass.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnCryptPass.Location = New System.Drawing.Point(16, 464)
		Me.btnCryptPass.Name = "btnCryptPass"
		Me.btnCryptPass.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnCryptPass.Size = New System.Drawing.Size(184, 40)
		Me.btnCryptPass.TabIndex = 18
		Me.btnCryptPass.Text = "5/ Cryptage passCE.txt en lldcpassC.idr"
		Me.btnCryptPass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnUpdateFolders
		'
		Me.btnUpdateFolders.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.btnUpdateFolders.Location = New System.Drawing.Point(0, 504)
		Me.btnUpdateFolders.Name = "btnUpdateFolders"
		Me.btnUpdateFolders.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnUpdateFolders.Size = New System.Drawing.Size(216, 32)
		Me.btnUpdateFolders.TabIndex = 19
		Me.btnUpdateFolders.Text = "6/ Creation  des 2 Update folders (Rentenor Update XX et lldc XX)"
		Me.btnUpdateFolders.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmStats
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.Maroon
		Me.ClientSize = New System.Drawing.Size(216, 541)
		Me.ControlBox = False
		Me.Controls.Add(Me.btnUpdateFolders)
		Me.Controls.Add(Me.btnCryptPass)
		Me.Controls.Add(Me.tbxNumEnvoi)
		Me.Controls.Add(Me.tbxAccessCode)
		Me.Controls.Add(Me.btnFileList)
		Me.Controls.Add(Me.btnVerifSUJetJUGALL)
		Me.Controls.Add(Me.btnAppendNonCrypte)
		Me.Controls.Add(Me.lblCounter)
		Me.Controls.Add(Me.btnVerifSUJetJUG)
		Me.Controls.Add(Me.btnVerifNumDocsALL)
		Me.Controls.Add(Me.btnFileCrypt)
		Me.Controls.Add(Me.btnVerifNumDocsMOM)
		Me.Controls.Add(Me.btnRetour)
		Me.Controls.Add(Me.lblAdadlAlQudat)
		Me.Controls.Add(Me.lblAdadlAlMawadih)
		Me.Controls.Add(Me.lblTarikhAkherHukm)
		Me.Controls.Add(Me.lblTarikhAwalHukm)
		Me.Controls.Add(Me.lblAdadAlAhkam)
		Me.Controls.Add(Me.lblAkherIrsal)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmStats"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "اجتهادات المرجع ixtelor:  الإحصاءات"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents btnFileCrypt As System.Windows.Forms.Button
	Friend WithEvents btnVerifNumDocsMOM As System.Windows.Forms.Button
	Friend WithEvents btnVerifNumDocsALL As System.Windows.Forms.Button
	Friend WithEvents btnVerifSUJetJUG As System.Windows.Forms.Button
	Friend WithEvents lblCounter As System.Windows.Forms.Label
	Friend WithEvents btnAppendNonCrypte As System.Windows.Forms.Button
	Friend WithEvents btnVerifSUJetJUGALL As System.Windows.Forms.Button
	Friend WithEvents btnFileList As System.Windows.Forms.Button
	Friend WithEvents tbxAccessCode As System.Windows.Forms.TextBox
	Friend WithEvents tbxNumEnvoi As System.Windows.Forms.TextBox
	Friend WithEvents btnCryptPass As System.Windows.Forms.Button
	Friend WithEvents btnUpdateFolders As System.Windows.Forms.Button
End Class
