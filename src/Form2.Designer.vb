<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSujets = New System.Windows.Forms.Label()
        Me.lbxSujets = New System.Windows.Forms.ListBox()
        Me.lblJuge = New System.Windows.Forms.Label()
        Me.cbxJuge = New System.Windows.Forms.ComboBox()
        Me.lblAnnees = New System.Windows.Forms.Label()
        Me.cbxAnneeDepart = New System.Windows.Forms.ComboBox()
        Me.cbxAnneeArrivee = New System.Windows.Forms.ComboBox()
        Me.lblNumArret = New System.Windows.Forms.Label()
        Me.tbxNumArret = New System.Windows.Forms.TextBox()
        Me.lblResume = New System.Windows.Forms.Label()
        Me.tbxResumeContient = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cmdRetour = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(556, 47)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "بحث تفصيلي"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSujets
        '
        Me.lblSujets.ForeColor = System.Drawing.Color.White
        Me.lblSujets.Location = New System.Drawing.Point(400, 70)
        Me.lblSujets.Name = "lblSujets"
        Me.lblSujets.Size = New System.Drawing.Size(150, 24)
        Me.lblSujets.TabIndex = 1
        Me.lblSujets.Text = "المواضيع:"
        '
        'lbxSujets
        '
        Me.lbxSujets.BackColor = System.Drawing.Color.White
        Me.lbxSujets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lbxSujets.Location = New System.Drawing.Point(20, 70)
        Me.lbxSujets.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbxSujets.Name = "lbxSujets"
        Me.lbxSujets.Size = New System.Drawing.Size(370, 124)
        Me.lbxSujets.TabIndex = 2
        '
        'lblJuge
        '
        Me.lblJuge.ForeColor = System.Drawing.Color.White
        Me.lblJuge.Location = New System.Drawing.Point(400, 205)
        Me.lblJuge.Name = "lblJuge"
        Me.lblJuge.Size = New System.Drawing.Size(150, 24)
        Me.lblJuge.TabIndex = 3
        Me.lblJuge.Text = "القاضي:"
        '
        'cbxJuge
        '
        Me.cbxJuge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbxJuge.Location = New System.Drawing.Point(20, 205)
        Me.cbxJuge.Name = "cbxJuge"
        Me.cbxJuge.Size = New System.Drawing.Size(370, 28)
        Me.cbxJuge.TabIndex = 4
        Me.cbxJuge.Text = "كل القضاة"
        '
        'lblAnnees
        '
        Me.lblAnnees.ForeColor = System.Drawing.Color.White
        Me.lblAnnees.Location = New System.Drawing.Point(400, 245)
        Me.lblAnnees.Name = "lblAnnees"
        Me.lblAnnees.Size = New System.Drawing.Size(150, 24)
        Me.lblAnnees.TabIndex = 5
        Me.lblAnnees.Text = "السنة:"
        '
        'cbxAnneeDepart
        '
        Me.cbxAnneeDepart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbxAnneeDepart.Location = New System.Drawing.Point(215, 245)
        Me.cbxAnneeDepart.Name = "cbxAnneeDepart"
        Me.cbxAnneeDepart.Size = New System.Drawing.Size(175, 28)
        Me.cbxAnneeDepart.TabIndex = 6
        Me.cbxAnneeDepart.Text = "من:"
        '
        'cbxAnneeArrivee
        '
        Me.cbxAnneeArrivee.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cbxAnneeArrivee.Location = New System.Drawing.Point(20, 245)
        Me.cbxAnneeArrivee.Name = "cbxAnneeArrivee"
        Me.cbxAnneeArrivee.Size = New System.Drawing.Size(175, 28)
        Me.cbxAnneeArrivee.TabIndex = 7
        Me.cbxAnneeArrivee.Text = "الى:"
        '
        'lblNumArret
        '
        Me.lblNumArret.ForeColor = System.Drawing.Color.White
        Me.lblNumArret.Location = New System.Drawing.Point(400, 285)
        Me.lblNumArret.Name = "lblNumArret"
        Me.lblNumArret.Size = New System.Drawing.Size(150, 24)
        Me.lblNumArret.TabIndex = 8
        Me.lblNumArret.Text = "رقم القرار:"
        '
        'tbxNumArret
        '
        Me.tbxNumArret.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxNumArret.Location = New System.Drawing.Point(20, 285)
        Me.tbxNumArret.Name = "tbxNumArret"
        Me.tbxNumArret.Size = New System.Drawing.Size(370, 26)
        Me.tbxNumArret.TabIndex = 9
        '
        'lblResume
        '
        Me.lblResume.ForeColor = System.Drawing.Color.White
        Me.lblResume.Location = New System.Drawing.Point(400, 325)
        Me.lblResume.Name = "lblResume"
        Me.lblResume.Size = New System.Drawing.Size(150, 24)
        Me.lblResume.TabIndex = 10
        Me.lblResume.Text = "الملخص يحتوي على:"
        '
        'tbxResumeContient
        '
        Me.tbxResumeContient.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxResumeContient.Location = New System.Drawing.Point(20, 325)
        Me.tbxResumeContient.Name = "tbxResumeContient"
        Me.tbxResumeContient.Size = New System.Drawing.Size(370, 26)
        Me.tbxResumeContient.TabIndex = 11
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.Color.LightGray
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(20, 375)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(140, 36)
        Me.cmdSearch.TabIndex = 12
        Me.cmdSearch.Text = "تنفيذ البحث"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'cmdRetour
        '
        Me.cmdRetour.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdRetour.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.cmdRetour.Location = New System.Drawing.Point(170, 375)
        Me.cmdRetour.Name = "cmdRetour"
        Me.cmdRetour.Size = New System.Drawing.Size(105, 36)
        Me.cmdRetour.TabIndex = 13
        Me.cmdRetour.Text = "عودة"
        Me.cmdRetour.UseVisualStyleBackColor = False
        '
        'Form2
        '
        Me.AcceptButton = Me.cmdSearch
        Me.BackColor = System.Drawing.Color.Firebrick
        Me.ClientSize = New System.Drawing.Size(560, 425)
        Me.Controls.Add(Me.cmdRetour)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.tbxResumeContient)
        Me.Controls.Add(Me.lblResume)
        Me.Controls.Add(Me.tbxNumArret)
        Me.Controls.Add(Me.lblNumArret)
        Me.Controls.Add(Me.cbxAnneeArrivee)
        Me.Controls.Add(Me.cbxAnneeDepart)
        Me.Controls.Add(Me.lblAnnees)
        Me.Controls.Add(Me.cbxJuge)
        Me.Controls.Add(Me.lblJuge)
        Me.Controls.Add(Me.lbxSujets)
        Me.Controls.Add(Me.lblSujets)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.MidnightBlue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المرجع كساندر - بحث تفصيلي"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSujets As System.Windows.Forms.Label
    Friend WithEvents lbxSujets As System.Windows.Forms.ListBox
    Friend WithEvents lblJuge As System.Windows.Forms.Label
    Friend WithEvents cbxJuge As System.Windows.Forms.ComboBox
    Friend WithEvents lblAnnees As System.Windows.Forms.Label
    Friend WithEvents cbxAnneeDepart As System.Windows.Forms.ComboBox
    Friend WithEvents cbxAnneeArrivee As System.Windows.Forms.ComboBox
    Friend WithEvents lblNumArret As System.Windows.Forms.Label
    Friend WithEvents tbxNumArret As System.Windows.Forms.TextBox
    Friend WithEvents lblResume As System.Windows.Forms.Label
    Friend WithEvents tbxResumeContient As System.Windows.Forms.TextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdRetour As System.Windows.Forms.Button
End Class
