<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.cbxAnnee = New System.Windows.Forms.ComboBox()
        Me.cbxTribunal = New System.Windows.Forms.ComboBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdContents = New System.Windows.Forms.Button()
        Me.cmdPrefs = New System.Windows.Forms.Button()
        Me.cmdRechDet = New System.Windows.Forms.Button()
        Me.cmdBookmarks = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnManageAlerts = New System.Windows.Forms.Button()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rtbxAnnonceCurrent = New System.Windows.Forms.RichTextBox()
        Me.btnAnnonceCurrent = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rtbxSujets = New System.Windows.Forms.RichTextBox()
        Me.tbxChoixSujet = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCurrentAlerts = New System.Windows.Forms.Label()
        Me.btnDemoFiles = New System.Windows.Forms.Button()
        Me.btnAbonnement = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxAnnee
        '
        Me.cbxAnnee.BackColor = System.Drawing.Color.White
        Me.cbxAnnee.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxAnnee.Location = New System.Drawing.Point(130, 80)
        Me.cbxAnnee.MaxDropDownItems = 7
        Me.cbxAnnee.Name = "cbxAnnee"
        Me.cbxAnnee.Size = New System.Drawing.Size(94, 28)
        Me.cbxAnnee.TabIndex = 2
        Me.cbxAnnee.Text = "إختيار السنة"
        '
        'cbxTribunal
        '
        Me.cbxTribunal.BackColor = System.Drawing.Color.White
        Me.cbxTribunal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxTribunal.Location = New System.Drawing.Point(239, 81)
        Me.cbxTribunal.MaxDropDownItems = 3
        Me.cbxTribunal.Name = "cbxTribunal"
        Me.cbxTribunal.Size = New System.Drawing.Size(134, 28)
        Me.cbxTribunal.TabIndex = 1
        Me.cbxTribunal.Text = "كل المحاكم"
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.Color.LightGray
        Me.cmdSearch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(12, 78)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(108, 35)
        Me.cmdSearch.TabIndex = 3
        Me.cmdSearch.Text = "تنفيذ البحث"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(720, 47)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "اجتهادات المرجع  كساندر"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdExit.Location = New System.Drawing.Point(5, 456)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(105, 36)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "انهاء"
        Me.ToolTip1.SetToolTip(Me.cmdExit, "End Program")
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdContents
        '
        Me.cmdContents.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdContents.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdContents.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdContents.Location = New System.Drawing.Point(500, 456)
        Me.cmdContents.Name = "cmdContents"
        Me.cmdContents.Size = New System.Drawing.Size(106, 36)
        Me.cmdContents.TabIndex = 6
        Me.cmdContents.Text = "المحتويات"
        Me.ToolTip1.SetToolTip(Me.cmdContents, "Contents")
        Me.cmdContents.UseVisualStyleBackColor = False
        '
        'cmdPrefs
        '
        Me.cmdPrefs.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdPrefs.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdPrefs.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdPrefs.Location = New System.Drawing.Point(397, 456)
        Me.cmdPrefs.Name = "cmdPrefs"
        Me.cmdPrefs.Size = New System.Drawing.Size(103, 36)
        Me.cmdPrefs.TabIndex = 7
        Me.cmdPrefs.Text = "التفضيلات"
        Me.ToolTip1.SetToolTip(Me.cmdPrefs, "Updating and search mode")
        Me.cmdPrefs.UseVisualStyleBackColor = False
        '
        'cmdRechDet
        '
        Me.cmdRechDet.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdRechDet.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdRechDet.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdRechDet.Location = New System.Drawing.Point(606, 456)
        Me.cmdRechDet.Name = "cmdRechDet"
        Me.cmdRechDet.Size = New System.Drawing.Size(140, 36)
        Me.cmdRechDet.TabIndex = 8
        Me.cmdRechDet.Text = "بحث تفصيلي"
        Me.ToolTip1.SetToolTip(Me.cmdRechDet, "Detailed Search")
        Me.cmdRechDet.UseVisualStyleBackColor = False
        '
        'cmdBookmarks
        '
        Me.cmdBookmarks.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdBookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdBookmarks.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdBookmarks.Location = New System.Drawing.Point(110, 456)
        Me.cmdBookmarks.Name = "cmdBookmarks"
        Me.cmdBookmarks.Size = New System.Drawing.Size(287, 36)
        Me.cmdBookmarks.TabIndex = 11
        Me.cmdBookmarks.Text = "الأحكام المحفوظة والمبلَغة فور الصدور"
        Me.ToolTip1.SetToolTip(Me.cmdBookmarks, "Bookmarks and Alerts")
        Me.cmdBookmarks.UseVisualStyleBackColor = False
        '
        'btnManageAlerts
        '
        Me.btnManageAlerts.BackColor = System.Drawing.Color.LightGreen
        Me.btnManageAlerts.FlatAppearance.BorderColor = System.Drawing.Color.LightYellow
        Me.btnManageAlerts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManageAlerts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnManageAlerts.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnManageAlerts.Location = New System.Drawing.Point(25, 409)
        Me.btnManageAlerts.Name = "btnManageAlerts"
        Me.btnManageAlerts.Size = New System.Drawing.Size(342, 30)
        Me.btnManageAlerts.TabIndex = 71
        Me.btnManageAlerts.Text = "الإبلاغ فور الصدور (Alert Management)"
        Me.btnManageAlerts.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnManageAlerts, "manage alerts")
        Me.btnManageAlerts.UseVisualStyleBackColor = False
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVersion.Location = New System.Drawing.Point(224, 45)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(61, 14)
        Me.lblVersion.TabIndex = 12
        Me.lblVersion.Text = "DEMO"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label2.Location = New System.Drawing.Point(357, 494)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Label3.Location = New System.Drawing.Point(341, 492)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(20, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "©"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'rtbxAnnonceCurrent
        '
        Me.rtbxAnnonceCurrent.BackColor = System.Drawing.Color.Bisque
        Me.rtbxAnnonceCurrent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbxAnnonceCurrent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rtbxAnnonceCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbxAnnonceCurrent.ForeColor = System.Drawing.Color.Black
        Me.rtbxAnnonceCurrent.Location = New System.Drawing.Point(7, 9)
        Me.rtbxAnnonceCurrent.Name = "rtbxAnnonceCurrent"
        Me.rtbxAnnonceCurrent.ReadOnly = True
        Me.rtbxAnnonceCurrent.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbxAnnonceCurrent.ShowSelectionMargin = True
        Me.rtbxAnnonceCurrent.Size = New System.Drawing.Size(342, 215)
        Me.rtbxAnnonceCurrent.TabIndex = 36
        Me.rtbxAnnonceCurrent.TabStop = False
        Me.rtbxAnnonceCurrent.Text = ""
        Me.rtbxAnnonceCurrent.Visible = False
        '
        'btnAnnonceCurrent
        '
        Me.btnAnnonceCurrent.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAnnonceCurrent.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAnnonceCurrent.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btnAnnonceCurrent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnonceCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnonceCurrent.ForeColor = System.Drawing.Color.MistyRose
        Me.btnAnnonceCurrent.Location = New System.Drawing.Point(60, 182)
        Me.btnAnnonceCurrent.Name = "btnAnnonceCurrent"
        Me.btnAnnonceCurrent.Size = New System.Drawing.Size(243, 30)
        Me.btnAnnonceCurrent.TabIndex = 38
        Me.btnAnnonceCurrent.UseVisualStyleBackColor = True
        Me.btnAnnonceCurrent.Visible = False
        '
        'BackgroundWorker1
        '
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 243)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rtbxAnnonceCurrent)
        Me.GroupBox2.Controls.Add(Me.btnAnnonceCurrent)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(356, 229)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        '
        'rtbxSujets
        '
        Me.rtbxSujets.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbxSujets.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtbxSujets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbxSujets.Location = New System.Drawing.Point(389, 112)
        Me.rtbxSujets.Name = "rtbxSujets"
        Me.rtbxSujets.ReadOnly = True
        Me.rtbxSujets.ShowSelectionMargin = True
        Me.rtbxSujets.Size = New System.Drawing.Size(352, 327)
        Me.rtbxSujets.TabIndex = 40
        Me.rtbxSujets.Text = ""
        '
        'tbxChoixSujet
        '
        Me.tbxChoixSujet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxChoixSujet.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxChoixSujet.Location = New System.Drawing.Point(387, 80)
        Me.tbxChoixSujet.Name = "tbxChoixSujet"
        Me.tbxChoixSujet.Size = New System.Drawing.Size(356, 29)
        Me.tbxChoixSujet.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(584, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(161, 16)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "إدخال كلمة أو إختيار موضوع:"
        '
        'lblCurrentAlerts
        '
        Me.lblCurrentAlerts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCurrentAlerts.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentAlerts.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblCurrentAlerts.Location = New System.Drawing.Point(24, 376)
        Me.lblCurrentAlerts.Name = "lblCurrentAlerts"
        Me.lblCurrentAlerts.Size = New System.Drawing.Size(342, 28)
        Me.lblCurrentAlerts.TabIndex = 72
        Me.lblCurrentAlerts.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnDemoFiles
        '
        Me.btnDemoFiles.BackColor = System.Drawing.Color.DarkGray
        Me.btnDemoFiles.Location = New System.Drawing.Point(10, 51)
        Me.btnDemoFiles.Name = "btnDemoFiles"
        Me.btnDemoFiles.Size = New System.Drawing.Size(135, 29)
        Me.btnDemoFiles.TabIndex = 73
        Me.btnDemoFiles.Text = "Creation Demo files"
        Me.btnDemoFiles.UseVisualStyleBackColor = False
        Me.btnDemoFiles.Visible = False
        '
        'btnAbonnement
        '
        Me.btnAbonnement.BackColor = System.Drawing.Color.LightGreen
        Me.btnAbonnement.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbonnement.Location = New System.Drawing.Point(5, 12)
        Me.btnAbonnement.Name = "btnAbonnement"
        Me.btnAbonnement.Size = New System.Drawing.Size(192, 60)
        Me.btnAbonnement.TabIndex = 74
        Me.btnAbonnement.Text = "الإشتراك بهذا البرنامج" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "01-000000"
        Me.btnAbonnement.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AcceptButton = Me.cmdSearch
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 19)
        Me.BackColor = System.Drawing.Color.Firebrick
        Me.ClientSize = New System.Drawing.Size(752, 509)
        Me.Controls.Add(Me.btnAbonnement)
        Me.Controls.Add(Me.btnDemoFiles)
        Me.Controls.Add(Me.lblCurrentAlerts)
        Me.Controls.Add(Me.btnManageAlerts)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbxChoixSujet)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rtbxSujets)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdBookmarks)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdRechDet)
        Me.Controls.Add(Me.cmdContents)
        Me.Controls.Add(Me.cmdPrefs)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cbxTribunal)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cbxAnnee)
        Me.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.MidnightBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbxAnnee As System.Windows.Forms.ComboBox
    Friend WithEvents cbxTribunal As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdContents As System.Windows.Forms.Button
    Friend WithEvents cmdPrefs As System.Windows.Forms.Button
    Friend WithEvents cmdRechDet As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rtbxAnnonceCurrent As System.Windows.Forms.RichTextBox
    Friend WithEvents btnAnnonceCurrent As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rtbxSujets As System.Windows.Forms.RichTextBox
    Friend WithEvents tbxChoixSujet As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnManageAlerts As System.Windows.Forms.Button
    Friend WithEvents lblCurrentAlerts As System.Windows.Forms.Label
    Friend WithEvents btnDemoFiles As System.Windows.Forms.Button
    Friend WithEvents btnAbonnement As System.Windows.Forms.Button
    Friend WithEvents cmdBookmarks As System.Windows.Forms.Button

End Class
