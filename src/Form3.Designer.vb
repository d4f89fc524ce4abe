<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.btnRetour = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.lblElementsRecherche = New System.Windows.Forms.Label
        Me.lblNbrArretsTrouves = New System.Windows.Forms.Label
        Me.lblCiffreArretDisplayed = New System.Windows.Forms.Label
        Me.lblCiffreArretsTotaux = New System.Windows.Forms.Label
        Me.lblMin = New System.Windows.Forms.Label
        Me.btnIncrement = New System.Windows.Forms.Button
        Me.btnDecrement = New System.Windows.Forms.Button
        Me.rtbxBoldArret = New System.Windows.Forms.RichTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.rtbxFullTextArret = New System.Windows.Forms.RichTextBox
        Me.lbxBookmarksH = New System.Windows.Forms.ListBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSaveBookmark = New System.Windows.Forms.Button
        Me.btnSaveAsPdf = New System.Windows.Forms.Button
        Me.lbxBahsDimn = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteStartingHereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnBahsDimn = New System.Windows.Forms.Button
        Me.BtnRechInBookmarks = New System.Windows.Forms.Button
        Me.lbxBookmarks = New System.Windows.Forms.ListBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ChangeBookmarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteBookmarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.العودةالىاللائحةالكاملةToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.btnDelBookmark = New System.Windows.Forms.Button
        Me.btnChangeTitle = New System.Windows.Forms.Button
        Me.btnDeleteSubTopics = New System.Windows.Forms.Button
        Me.gbxBahsDimn = New System.Windows.Forms.GroupBox
        Me.tbxNumArret = New System.Windows.Forms.TextBox
        Me.tbxBahsDimn = New System.Windows.Forms.TextBox
        Me.tbxFullTextArret = New System.Windows.Forms.TextBox
        Me.tbxBoldArret = New System.Windows.Forms.TextBox
        Me.GbxRechInBookmarks = New System.Windows.Forms.GroupBox
        Me.tbxRechinBookmarks = New System.Windows.Forms.TextBox
        Me.tbxCiffreArretDisplayed = New System.Windows.Forms.TextBox
        Me.lblClickOnArticleNumber = New System.Windows.Forms.Label
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.lblNbrResInC = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnAnnouncement = New System.Windows.Forms.Button
        Me.rtbxAnnonce = New System.Windows.Forms.RichTextBox
        Me.lblAnnonce = New System.Windows.Forms.Label
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker
        Me.lblResInFullVersion = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.gbxBahsDimn.SuspendLayout()
        Me.GbxRechInBookmarks.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnRetour
        '
        Me.btnRetour.BackColor = System.Drawing.Color.LightGray
        Me.btnRetour.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnRetour.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnRetour.Image = CType(resources.GetObject("btnRetour.Image"), System.Drawing.Image)
        Me.btnRetour.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRetour.Location = New System.Drawing.Point(10, 638)
        Me.btnRetour.Name = "btnRetour"
        Me.btnRetour.Size = New System.Drawing.Size(109, 31)
        Me.btnRetour.TabIndex = 7
        Me.btnRetour.Text = "عودة"
        Me.ToolTip1.SetToolTip(Me.btnRetour, "Back to search form")
        Me.btnRetour.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(125, 600)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(109, 31)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "طباعة  ا لحكم"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnPrint, "Print this text")
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'lblElementsRecherche
        '
        Me.lblElementsRecherche.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblElementsRecherche.ForeColor = System.Drawing.Color.White
        Me.lblElementsRecherche.Location = New System.Drawing.Point(125, 8)
        Me.lblElementsRecherche.Name = "lblElementsRecherche"
        Me.lblElementsRecherche.Size = New System.Drawing.Size(1033, 22)
        Me.lblElementsRecherche.TabIndex = 7
        Me.lblElementsRecherche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNbrArretsTrouves
        '
        Me.lblNbrArretsTrouves.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNbrArretsTrouves.ForeColor = System.Drawing.Color.White
        Me.lblNbrArretsTrouves.Location = New System.Drawing.Point(1018, 50)
        Me.lblNbrArretsTrouves.Name = "lblNbrArretsTrouves"
        Me.lblNbrArretsTrouves.Size = New System.Drawing.Size(194, 22)
        Me.lblNbrArretsTrouves.TabIndex = 8
        Me.lblNbrArretsTrouves.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCiffreArretDisplayed
        '
        Me.lblCiffreArretDisplayed.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCiffreArretDisplayed.ForeColor = System.Drawing.Color.White
        Me.lblCiffreArretDisplayed.Location = New System.Drawing.Point(50, 15)
        Me.lblCiffreArretDisplayed.Name = "lblCiffreArretDisplayed"
        Me.lblCiffreArretDisplayed.Size = New System.Drawing.Size(57, 16)
        Me.lblCiffreArretDisplayed.TabIndex = 9
        Me.lblCiffreArretDisplayed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCiffreArretsTotaux
        '
        Me.lblCiffreArretsTotaux.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblCiffreArretsTotaux.ForeColor = System.Drawing.Color.White
        Me.lblCiffreArretsTotaux.Location = New System.Drawing.Point(48, 52)
        Me.lblCiffreArretsTotaux.Name = "lblCiffreArretsTotaux"
        Me.lblCiffreArretsTotaux.Size = New System.Drawing.Size(57, 16)
        Me.lblCiffreArretsTotaux.TabIndex = 10
        Me.lblCiffreArretsTotaux.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMin
        '
        Me.lblMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblMin.ForeColor = System.Drawing.Color.White
        Me.lblMin.Location = New System.Drawing.Point(53, 34)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(58, 14)
        Me.lblMin.TabIndex = 11
        Me.lblMin.Text = "من"
        Me.lblMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnIncrement
        '
        Me.btnIncrement.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnIncrement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIncrement.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnIncrement.Image = CType(resources.GetObject("btnIncrement.Image"), System.Drawing.Image)
        Me.btnIncrement.Location = New System.Drawing.Point(17, 9)
        Me.btnIncrement.Name = "btnIncrement"
        Me.btnIncrement.Size = New System.Drawing.Size(28, 28)
        Me.btnIncrement.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.btnIncrement, "Click here or on right arrow key for next decision")
        Me.btnIncrement.UseVisualStyleBackColor = False
        '
        'btnDecrement
        '
        Me.btnDecrement.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnDecrement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecrement.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnDecrement.Image = CType(resources.GetObject("btnDecrement.Image"), System.Drawing.Image)
        Me.btnDecrement.Location = New System.Drawing.Point(17, 46)
        Me.btnDecrement.Name = "btnDecrement"
        Me.btnDecrement.Size = New System.Drawing.Size(28, 28)
        Me.btnDecrement.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnDecrement, "Click here or on left arrow key for previous decision")
        Me.btnDecrement.UseVisualStyleBackColor = False
        '
        'rtbxBoldArret
        '
        Me.rtbxBoldArret.BackColor = System.Drawing.Color.White
        Me.rtbxBoldArret.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbxBoldArret.Dock = System.Windows.Forms.DockStyle.Top
        Me.rtbxBoldArret.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rtbxBoldArret.HideSelection = False
        Me.rtbxBoldArret.Location = New System.Drawing.Point(0, 0)
        Me.rtbxBoldArret.Margin = New System.Windows.Forms.Padding(6)
        Me.rtbxBoldArret.Name = "rtbxBoldArret"
        Me.rtbxBoldArret.ReadOnly = True
        Me.rtbxBoldArret.Size = New System.Drawing.Size(972, 141)
        Me.rtbxBoldArret.TabIndex = 19
        Me.rtbxBoldArret.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.rtbxFullTextArret)
        Me.Panel1.Controls.Add(Me.rtbxBoldArret)
        Me.Panel1.Controls.Add(Me.lbxBookmarksH)
        Me.Panel1.Location = New System.Drawing.Point(243, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(972, 594)
        Me.Panel1.TabIndex = 24
        '
        'Splitter1
        '
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 141)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(972, 4)
        Me.Splitter1.TabIndex = 27
        Me.Splitter1.TabStop = False
        '
        'rtbxFullTextArret
        '
        Me.rtbxFullTextArret.AutoSize = True
        Me.rtbxFullTextArret.BackColor = System.Drawing.Color.White
        Me.rtbxFullTextArret.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbxFullTextArret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbxFullTextArret.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rtbxFullTextArret.HideSelection = False
        Me.rtbxFullTextArret.Location = New System.Drawing.Point(0, 141)
        Me.rtbxFullTextArret.Name = "rtbxFullTextArret"
        Me.rtbxFullTextArret.ReadOnly = True
        Me.rtbxFullTextArret.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtbxFullTextArret.Size = New System.Drawing.Size(972, 453)
        Me.rtbxFullTextArret.TabIndex = 26
        Me.rtbxFullTextArret.Text = ""
        '
        'lbxBookmarksH
        '
        Me.lbxBookmarksH.FormattingEnabled = True
        Me.lbxBookmarksH.ItemHeight = 19
        Me.lbxBookmarksH.Location = New System.Drawing.Point(971, 239)
        Me.lbxBookmarksH.Name = "lbxBookmarksH"
        Me.lbxBookmarksH.Size = New System.Drawing.Size(40, 23)
        Me.lbxBookmarksH.TabIndex = 30
        Me.lbxBookmarksH.Visible = False
        '
        'ToolTip1
        '
        '
        'btnSaveBookmark
        '
        Me.btnSaveBookmark.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnSaveBookmark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSaveBookmark.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSaveBookmark.Image = CType(resources.GetObject("btnSaveBookmark.Image"), System.Drawing.Image)
        Me.btnSaveBookmark.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveBookmark.Location = New System.Drawing.Point(126, 638)
        Me.btnSaveBookmark.Name = "btnSaveBookmark"
        Me.btnSaveBookmark.Size = New System.Drawing.Size(108, 31)
        Me.btnSaveBookmark.TabIndex = 27
        Me.btnSaveBookmark.Text = "حفظ  الحكم"
        Me.btnSaveBookmark.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnSaveBookmark, "Bookmark this decision or add a note to it")
        Me.btnSaveBookmark.UseVisualStyleBackColor = False
        '
        'btnSaveAsPdf
        '
        Me.btnSaveAsPdf.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnSaveAsPdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSaveAsPdf.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSaveAsPdf.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveAsPdf.Location = New System.Drawing.Point(10, 600)
        Me.btnSaveAsPdf.Name = "btnSaveAsPdf"
        Me.btnSaveAsPdf.Size = New System.Drawing.Size(109, 31)
        Me.btnSaveAsPdf.TabIndex = 33
        Me.btnSaveAsPdf.Text = "Open as pdf"
        Me.ToolTip1.SetToolTip(Me.btnSaveAsPdf, "Requires MS Word 2010 or above")
        Me.btnSaveAsPdf.UseVisualStyleBackColor = False
        '
        'lbxBahsDimn
        '
        Me.lbxBahsDimn.BackColor = System.Drawing.Color.LemonChiffon
        Me.lbxBahsDimn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbxBahsDimn.ContextMenuStrip = Me.ContextMenuStrip2
        Me.lbxBahsDimn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxBahsDimn.FormattingEnabled = True
        Me.lbxBahsDimn.ItemHeight = 16
        Me.lbxBahsDimn.Location = New System.Drawing.Point(45, 80)
        Me.lbxBahsDimn.Name = "lbxBahsDimn"
        Me.lbxBahsDimn.Size = New System.Drawing.Size(185, 82)
        Me.lbxBahsDimn.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.lbxBahsDimn, "الكبس على الكلمة لتصفّح نتائجها" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right-click to delete sub-topics")
        Me.lbxBahsDimn.Visible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteStartingHereToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip2.ShowImageMargin = False
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(165, 26)
        '
        'DeleteStartingHereToolStripMenuItem
        '
        Me.DeleteStartingHereToolStripMenuItem.Name = "DeleteStartingHereToolStripMenuItem"
        Me.DeleteStartingHereToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DeleteStartingHereToolStripMenuItem.Text = "إزالة كل المواضيع الفرعية"
        '
        'btnBahsDimn
        '
        Me.btnBahsDimn.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnBahsDimn.FlatAppearance.BorderSize = 0
        Me.btnBahsDimn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBahsDimn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnBahsDimn.Image = CType(resources.GetObject("btnBahsDimn.Image"), System.Drawing.Image)
        Me.btnBahsDimn.Location = New System.Drawing.Point(5, 34)
        Me.btnBahsDimn.Name = "btnBahsDimn"
        Me.btnBahsDimn.Size = New System.Drawing.Size(34, 28)
        Me.btnBahsDimn.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.btnBahsDimn, "تنفيذ البحث")
        Me.btnBahsDimn.UseVisualStyleBackColor = False
        '
        'BtnRechInBookmarks
        '
        Me.BtnRechInBookmarks.BackColor = System.Drawing.Color.LemonChiffon
        Me.BtnRechInBookmarks.FlatAppearance.BorderSize = 0
        Me.BtnRechInBookmarks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRechInBookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnRechInBookmarks.Image = CType(resources.GetObject("BtnRechInBookmarks.Image"), System.Drawing.Image)
        Me.BtnRechInBookmarks.Location = New System.Drawing.Point(8, 19)
        Me.BtnRechInBookmarks.Name = "BtnRechInBookmarks"
        Me.BtnRechInBookmarks.Size = New System.Drawing.Size(34, 28)
        Me.BtnRechInBookmarks.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.BtnRechInBookmarks, "تنفيذ البحث")
        Me.BtnRechInBookmarks.UseVisualStyleBackColor = False
        '
        'lbxBookmarks
        '
        Me.lbxBookmarks.BackColor = System.Drawing.Color.LemonChiffon
        Me.lbxBookmarks.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lbxBookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxBookmarks.FormattingEnabled = True
        Me.lbxBookmarks.HorizontalScrollbar = True
        Me.lbxBookmarks.ItemHeight = 20
        Me.lbxBookmarks.Location = New System.Drawing.Point(599, 100)
        Me.lbxBookmarks.Name = "lbxBookmarks"
        Me.lbxBookmarks.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbxBookmarks.Size = New System.Drawing.Size(616, 484)
        Me.lbxBookmarks.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.lbxBookmarks, "Right-Click to edit or delete this note")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.DropShadowEnabled = False
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeBookmarkToolStripMenuItem, Me.DeleteBookmarkToolStripMenuItem, Me.العودةالىاللائحةالكاملةToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(224, 70)
        '
        'ChangeBookmarkToolStripMenuItem
        '
        Me.ChangeBookmarkToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeBookmarkToolStripMenuItem.Name = "ChangeBookmarkToolStripMenuItem"
        Me.ChangeBookmarkToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ChangeBookmarkToolStripMenuItem.Text = "تغيير الملاحظة أو العنوان"
        '
        'DeleteBookmarkToolStripMenuItem
        '
        Me.DeleteBookmarkToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteBookmarkToolStripMenuItem.Name = "DeleteBookmarkToolStripMenuItem"
        Me.DeleteBookmarkToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.DeleteBookmarkToolStripMenuItem.Text = "إزالة الملاحظة أو الحكم المحفوظ"
        '
        'العودةالىاللائحةالكاملةToolStripMenuItem
        '
        Me.العودةالىاللائحةالكاملةToolStripMenuItem.Name = "العودةالىاللائحةالكاملةToolStripMenuItem"
        Me.العودةالىاللائحةالكاملةToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.العودةالىاللائحةالكاملةToolStripMenuItem.Text = "العودة الى اللائحة الكاملة"
        '
        'btnDelBookmark
        '
        Me.btnDelBookmark.BackColor = System.Drawing.Color.Silver
        Me.btnDelBookmark.Enabled = False
        Me.btnDelBookmark.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelBookmark.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelBookmark.Image = CType(resources.GetObject("btnDelBookmark.Image"), System.Drawing.Image)
        Me.btnDelBookmark.Location = New System.Drawing.Point(601, 614)
        Me.btnDelBookmark.Name = "btnDelBookmark"
        Me.btnDelBookmark.Size = New System.Drawing.Size(44, 39)
        Me.btnDelBookmark.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.btnDelBookmark, "إزالة الملاحظة أو الحكم المحفوظ")
        Me.btnDelBookmark.UseVisualStyleBackColor = False
        Me.btnDelBookmark.Visible = False
        '
        'btnChangeTitle
        '
        Me.btnChangeTitle.BackColor = System.Drawing.Color.Gray
        Me.btnChangeTitle.Enabled = False
        Me.btnChangeTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangeTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeTitle.Image = CType(resources.GetObject("btnChangeTitle.Image"), System.Drawing.Image)
        Me.btnChangeTitle.Location = New System.Drawing.Point(655, 614)
        Me.btnChangeTitle.Name = "btnChangeTitle"
        Me.btnChangeTitle.Size = New System.Drawing.Size(44, 39)
        Me.btnChangeTitle.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.btnChangeTitle, "تغيير الملاحظة أو العنوان")
        Me.btnChangeTitle.UseVisualStyleBackColor = False
        Me.btnChangeTitle.Visible = False
        '
        'btnDeleteSubTopics
        '
        Me.btnDeleteSubTopics.BackColor = System.Drawing.Color.Silver
        Me.btnDeleteSubTopics.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteSubTopics.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSubTopics.Image = CType(resources.GetObject("btnDeleteSubTopics.Image"), System.Drawing.Image)
        Me.btnDeleteSubTopics.Location = New System.Drawing.Point(7, 134)
        Me.btnDeleteSubTopics.Name = "btnDeleteSubTopics"
        Me.btnDeleteSubTopics.Size = New System.Drawing.Size(32, 27)
        Me.btnDeleteSubTopics.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.btnDeleteSubTopics, "إزالة المواضيع الفرعية")
        Me.btnDeleteSubTopics.UseVisualStyleBackColor = False
        '
        'gbxBahsDimn
        '
        Me.gbxBahsDimn.Controls.Add(Me.btnDeleteSubTopics)
        Me.gbxBahsDimn.Controls.Add(Me.tbxNumArret)
        Me.gbxBahsDimn.Controls.Add(Me.lbxBahsDimn)
        Me.gbxBahsDimn.Controls.Add(Me.btnBahsDimn)
        Me.gbxBahsDimn.Controls.Add(Me.tbxBahsDimn)
        Me.gbxBahsDimn.Controls.Add(Me.tbxFullTextArret)
        Me.gbxBahsDimn.Controls.Add(Me.tbxBoldArret)
        Me.gbxBahsDimn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxBahsDimn.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.gbxBahsDimn.Location = New System.Drawing.Point(3, 109)
        Me.gbxBahsDimn.Name = "gbxBahsDimn"
        Me.gbxBahsDimn.Size = New System.Drawing.Size(237, 71)
        Me.gbxBahsDimn.TabIndex = 39
        Me.gbxBahsDimn.TabStop = False
        Me.gbxBahsDimn.Text = "البحث ضمن هذا البحث عن:"
        Me.ToolTip1.SetToolTip(Me.gbxBahsDimn, "Double-click to switch between Arabic and Latin")
        '
        'tbxNumArret
        '
        Me.tbxNumArret.Location = New System.Drawing.Point(31, 137)
        Me.tbxNumArret.Name = "tbxNumArret"
        Me.tbxNumArret.Size = New System.Drawing.Size(114, 26)
        Me.tbxNumArret.TabIndex = 34
        Me.tbxNumArret.Visible = False
        '
        'tbxBahsDimn
        '
        Me.tbxBahsDimn.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbxBahsDimn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxBahsDimn.Location = New System.Drawing.Point(46, 36)
        Me.tbxBahsDimn.Name = "tbxBahsDimn"
        Me.tbxBahsDimn.Size = New System.Drawing.Size(185, 26)
        Me.tbxBahsDimn.TabIndex = 0
        '
        'tbxFullTextArret
        '
        Me.tbxFullTextArret.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxFullTextArret.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxFullTextArret.Location = New System.Drawing.Point(127, 30)
        Me.tbxFullTextArret.Multiline = True
        Me.tbxFullTextArret.Name = "tbxFullTextArret"
        Me.tbxFullTextArret.ReadOnly = True
        Me.tbxFullTextArret.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tbxFullTextArret.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxFullTextArret.Size = New System.Drawing.Size(97, 28)
        Me.tbxFullTextArret.TabIndex = 30
        Me.tbxFullTextArret.Visible = False
        '
        'tbxBoldArret
        '
        Me.tbxBoldArret.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tbxBoldArret.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxBoldArret.Location = New System.Drawing.Point(73, 35)
        Me.tbxBoldArret.Multiline = True
        Me.tbxBoldArret.Name = "tbxBoldArret"
        Me.tbxBoldArret.ReadOnly = True
        Me.tbxBoldArret.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxBoldArret.Size = New System.Drawing.Size(103, 28)
        Me.tbxBoldArret.TabIndex = 29
        Me.tbxBoldArret.Visible = False
        '
        'GbxRechInBookmarks
        '
        Me.GbxRechInBookmarks.Controls.Add(Me.BtnRechInBookmarks)
        Me.GbxRechInBookmarks.Controls.Add(Me.tbxRechinBookmarks)
        Me.GbxRechInBookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbxRechInBookmarks.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GbxRechInBookmarks.Location = New System.Drawing.Point(927, 605)
        Me.GbxRechInBookmarks.Name = "GbxRechInBookmarks"
        Me.GbxRechInBookmarks.Size = New System.Drawing.Size(282, 53)
        Me.GbxRechInBookmarks.TabIndex = 45
        Me.GbxRechInBookmarks.TabStop = False
        Me.GbxRechInBookmarks.Text = "البحث عن ملاحظة أو حكم محفوظ :"
        Me.ToolTip1.SetToolTip(Me.GbxRechInBookmarks, "Double-click to switch between Arabic and Latin")
        Me.GbxRechInBookmarks.Visible = False
        '
        'tbxRechinBookmarks
        '
        Me.tbxRechinBookmarks.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbxRechinBookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxRechinBookmarks.Location = New System.Drawing.Point(48, 22)
        Me.tbxRechinBookmarks.Name = "tbxRechinBookmarks"
        Me.tbxRechinBookmarks.Size = New System.Drawing.Size(227, 26)
        Me.tbxRechinBookmarks.TabIndex = 1
        '
        'tbxCiffreArretDisplayed
        '
        Me.tbxCiffreArretDisplayed.BackColor = System.Drawing.Color.Red
        Me.tbxCiffreArretDisplayed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbxCiffreArretDisplayed.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCiffreArretDisplayed.ForeColor = System.Drawing.Color.Ivory
        Me.tbxCiffreArretDisplayed.Location = New System.Drawing.Point(51, 12)
        Me.tbxCiffreArretDisplayed.Name = "tbxCiffreArretDisplayed"
        Me.tbxCiffreArretDisplayed.Size = New System.Drawing.Size(44, 20)
        Me.tbxCiffreArretDisplayed.TabIndex = 48
        Me.tbxCiffreArretDisplayed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.tbxCiffreArretDisplayed, "تغيير رقم الحكم")
        '
        'lblClickOnArticleNumber
        '
        Me.lblClickOnArticleNumber.BackColor = System.Drawing.Color.Red
        Me.lblClickOnArticleNumber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblClickOnArticleNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClickOnArticleNumber.ForeColor = System.Drawing.Color.Bisque
        Me.lblClickOnArticleNumber.Location = New System.Drawing.Point(481, 50)
        Me.lblClickOnArticleNumber.Name = "lblClickOnArticleNumber"
        Me.lblClickOnArticleNumber.Size = New System.Drawing.Size(325, 25)
        Me.lblClickOnArticleNumber.TabIndex = 49
        Me.lblClickOnArticleNumber.Text = "لقراءة نص مادة معيّنة، الكبس مرّتين على رقم المادة"
        Me.lblClickOnArticleNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblClickOnArticleNumber, "خاص بالمشتركين بآخر إصدار من المرجع كساندر  و" & _
                "بآخر إصدار من فهرس التشريع")
        '
        'BackgroundWorker1
        '
        '
        'lblNbrResInC
        '
        Me.lblNbrResInC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNbrResInC.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblNbrResInC.Location = New System.Drawing.Point(103, 52)
        Me.lblNbrResInC.Name = "lblNbrResInC"
        Me.lblNbrResInC.Size = New System.Drawing.Size(251, 16)
        Me.lblNbrResInC.TabIndex = 34
        Me.lblNbrResInC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(6, 291)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 292)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnAnnouncement)
        Me.GroupBox2.Controls.Add(Me.rtbxAnnonce)
        Me.GroupBox2.Controls.Add(Me.lblAnnonce)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 303)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 267)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'btnAnnouncement
        '
        Me.btnAnnouncement.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAnnouncement.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAnnouncement.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gray
        Me.btnAnnouncement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnnouncement.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnouncement.ForeColor = System.Drawing.Color.MistyRose
        Me.btnAnnouncement.Location = New System.Drawing.Point(7, 224)
        Me.btnAnnouncement.Name = "btnAnnouncement"
        Me.btnAnnouncement.Size = New System.Drawing.Size(186, 30)
        Me.btnAnnouncement.TabIndex = 37
        Me.btnAnnouncement.UseVisualStyleBackColor = True
        '
        'rtbxAnnonce
        '
        Me.rtbxAnnonce.BackColor = System.Drawing.Color.Bisque
        Me.rtbxAnnonce.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbxAnnonce.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rtbxAnnonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbxAnnonce.ForeColor = System.Drawing.Color.Black
        Me.rtbxAnnonce.Location = New System.Drawing.Point(4, 14)
        Me.rtbxAnnonce.Name = "rtbxAnnonce"
        Me.rtbxAnnonce.ReadOnly = True
        Me.rtbxAnnonce.Size = New System.Drawing.Size(190, 247)
        Me.rtbxAnnonce.TabIndex = 36
        Me.rtbxAnnonce.TabStop = False
        Me.rtbxAnnonce.Text = ""
        '
        'lblAnnonce
        '
        Me.lblAnnonce.BackColor = System.Drawing.Color.Bisque
        Me.lblAnnonce.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnnonce.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblAnnonce.Location = New System.Drawing.Point(-202, 23)
        Me.lblAnnonce.Name = "lblAnnonce"
        Me.lblAnnonce.Size = New System.Drawing.Size(182, 232)
        Me.lblAnnonce.TabIndex = 35
        Me.lblAnnonce.Text = resources.GetString("lblAnnonce.Text")
        Me.lblAnnonce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BackgroundWorker2
        '
        '
        'lblResInFullVersion
        '
        Me.lblResInFullVersion.BackColor = System.Drawing.Color.Red
        Me.lblResInFullVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResInFullVersion.ForeColor = System.Drawing.Color.White
        Me.lblResInFullVersion.Location = New System.Drawing.Point(6, 77)
        Me.lblResInFullVersion.Name = "lblResInFullVersion"
        Me.lblResInFullVersion.Size = New System.Drawing.Size(231, 29)
        Me.lblResInFullVersion.TabIndex = 50
        Me.lblResInFullVersion.Text = "النتائج في المجموعة الكاملة: "
        Me.lblResInFullVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 20)
        Me.BackColor = System.Drawing.Color.Firebrick
        Me.ClientSize = New System.Drawing.Size(1222, 675)
        Me.Controls.Add(Me.lblClickOnArticleNumber)
        Me.Controls.Add(Me.btnDelBookmark)
        Me.Controls.Add(Me.lblResInFullVersion)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnChangeTitle)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbxCiffreArretDisplayed)
        Me.Controls.Add(Me.GbxRechInBookmarks)
        Me.Controls.Add(Me.gbxBahsDimn)
        Me.Controls.Add(Me.lblNbrResInC)
        Me.Controls.Add(Me.btnSaveAsPdf)
        Me.Controls.Add(Me.btnSaveBookmark)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnDecrement)
        Me.Controls.Add(Me.btnIncrement)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.lblCiffreArretsTotaux)
        Me.Controls.Add(Me.lblCiffreArretDisplayed)
        Me.Controls.Add(Me.lblNbrArretsTrouves)
        Me.Controls.Add(Me.lblElementsRecherche)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnRetour)
        Me.Controls.Add(Me.lbxBookmarks)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المرجع كساندر - نتيجة البحث"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.gbxBahsDimn.ResumeLayout(False)
        Me.gbxBahsDimn.PerformLayout()
        Me.GbxRechInBookmarks.ResumeLayout(False)
        Me.GbxRechInBookmarks.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRetour As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblElementsRecherche As System.Windows.Forms.Label
    Friend WithEvents lblNbrArretsTrouves As System.Windows.Forms.Label
    Friend WithEvents lblCiffreArretDisplayed As System.Windows.Forms.Label
    Friend WithEvents lblCiffreArretsTotaux As System.Windows.Forms.Label
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents btnIncrement As System.Windows.Forms.Button
    Friend WithEvents btnDecrement As System.Windows.Forms.Button
    Friend WithEvents rtbxBoldArret As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rtbxFullTextArret As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnSaveBookmark As System.Windows.Forms.Button
    Friend WithEvents lbxBookmarks As System.Windows.Forms.ListBox
    Friend WithEvents lbxBookmarksH As System.Windows.Forms.ListBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnSaveAsPdf As System.Windows.Forms.Button
    Friend WithEvents lblNbrResInC As System.Windows.Forms.Label
    Friend WithEvents gbxBahsDimn As System.Windows.Forms.GroupBox
    Friend WithEvents tbxNumArret As System.Windows.Forms.TextBox
    Friend WithEvents lbxBahsDimn As System.Windows.Forms.ListBox
    Friend WithEvents btnBahsDimn As System.Windows.Forms.Button
    Friend WithEvents tbxBahsDimn As System.Windows.Forms.TextBox
    Friend WithEvents tbxFullTextArret As System.Windows.Forms.TextBox
    Friend WithEvents tbxBoldArret As System.Windows.Forms.TextBox
    Friend WithEvents btnDelBookmark As System.Windows.Forms.Button
    Friend WithEvents GbxRechInBookmarks As System.Windows.Forms.GroupBox
    Friend WithEvents BtnRechInBookmarks As System.Windows.Forms.Button
    Friend WithEvents tbxRechinBookmarks As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAnnonce As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ChangeBookmarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteBookmarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteStartingHereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnChangeTitle As System.Windows.Forms.Button
    Friend WithEvents btnDeleteSubTopics As System.Windows.Forms.Button
    Friend WithEvents العودةالىاللائحةالكاملةToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents rtbxAnnonce As System.Windows.Forms.RichTextBox
    Friend WithEvents btnAnnouncement As System.Windows.Forms.Button
    Friend WithEvents tbxCiffreArretDisplayed As System.Windows.Forms.TextBox
    Friend WithEvents lblClickOnArticleNumber As System.Windows.Forms.Label
    Friend WithEvents lblResInFullVersion As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
End Class
