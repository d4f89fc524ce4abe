<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmHelp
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

    Friend WithEvents btnHelpMuwasafat As System.Windows.Forms.Button
    Friend WithEvents btnHelpUpdating As System.Windows.Forms.Button
    Friend WithEvents btnHelpRetour As System.Windows.Forms.Button
    Friend WithEvents tbxHelpDetails As System.Windows.Forms.TextBox
    Friend WithEvents tbxHelpCopyright As System.Windows.Forms.TextBox
    Friend WithEvents btnHelpStats As System.Windows.Forms.Button
    Friend WithEvents btnHelpSearch As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnHelpMuwasafat = New System.Windows.Forms.Button()
        Me.btnHelpStats = New System.Windows.Forms.Button()
        Me.btnHelpSearch = New System.Windows.Forms.Button()
        Me.btnHelpUpdating = New System.Windows.Forms.Button()
        Me.btnHelpRetour = New System.Windows.Forms.Button()
        Me.tbxHelpDetails = New System.Windows.Forms.TextBox()
        Me.tbxHelpCopyright = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnHelpMuwasafat
        '
        Me.btnHelpMuwasafat.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnHelpMuwasafat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnHelpMuwasafat.Location = New System.Drawing.Point(174, 0)
        Me.btnHelpMuwasafat.Name = "btnHelpMuwasafat"
        Me.btnHelpMuwasafat.Size = New System.Drawing.Size(86, 26)
        Me.btnHelpMuwasafat.TabIndex = 1
        Me.btnHelpMuwasafat.Text = "المواصفات"
        Me.btnHelpMuwasafat.UseVisualStyleBackColor = False
        '
        'btnHelpStats
        '
        Me.btnHelpStats.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnHelpStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnHelpStats.Location = New System.Drawing.Point(260, 0)
        Me.btnHelpStats.Name = "btnHelpStats"
        Me.btnHelpStats.Size = New System.Drawing.Size(86, 26)
        Me.btnHelpStats.TabIndex = 0
        Me.btnHelpStats.Text = "الإحصاءات"
        Me.btnHelpStats.UseVisualStyleBackColor = False
        '
        'btnHelpSearch
        '
        Me.btnHelpSearch.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnHelpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnHelpSearch.Location = New System.Drawing.Point(88, 0)
        Me.btnHelpSearch.Name = "btnHelpSearch"
        Me.btnHelpSearch.Size = New System.Drawing.Size(86, 26)
        Me.btnHelpSearch.TabIndex = 2
        Me.btnHelpSearch.Text = "طرق البحث"
        Me.btnHelpSearch.UseVisualStyleBackColor = False
        '
        'btnHelpUpdating
        '
        Me.btnHelpUpdating.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnHelpUpdating.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnHelpUpdating.Location = New System.Drawing.Point(2, 0)
        Me.btnHelpUpdating.Name = "btnHelpUpdating"
        Me.btnHelpUpdating.Size = New System.Drawing.Size(86, 26)
        Me.btnHelpUpdating.TabIndex = 3
        Me.btnHelpUpdating.Text = "التحديث"
        Me.btnHelpUpdating.UseVisualStyleBackColor = False
        '
        'btnHelpRetour
        '
        Me.btnHelpRetour.BackColor = System.Drawing.Color.Silver
        Me.btnHelpRetour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnHelpRetour.Location = New System.Drawing.Point(116, 266)
        Me.btnHelpRetour.Name = "btnHelpRetour"
        Me.btnHelpRetour.Size = New System.Drawing.Size(120, 24)
        Me.btnHelpRetour.TabIndex = 5
        Me.btnHelpRetour.Text = "عودة"
        Me.btnHelpRetour.UseVisualStyleBackColor = False
        '
        'tbxHelpDetails
        '
        Me.tbxHelpDetails.BackColor = System.Drawing.Color.SandyBrown
        Me.tbxHelpDetails.Location = New System.Drawing.Point(1, 25)
        Me.tbxHelpDetails.Multiline = True
        Me.tbxHelpDetails.Name = "tbxHelpDetails"
        Me.tbxHelpDetails.ReadOnly = True
        Me.tbxHelpDetails.Size = New System.Drawing.Size(342, 233)
        Me.tbxHelpDetails.TabIndex = 4
        '
        'tbxHelpCopyright
        '
        Me.tbxHelpCopyright.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbxHelpCopyright.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbxHelpCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxHelpCopyright.Location = New System.Drawing.Point(0, 298)
        Me.tbxHelpCopyright.Name = "tbxHelpCopyright"
        Me.tbxHelpCopyright.ReadOnly = True
        Me.tbxHelpCopyright.Size = New System.Drawing.Size(343, 13)
        Me.tbxHelpCopyright.TabIndex = 6
        Me.tbxHelpCopyright.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmHelp
        '
        Me.AcceptButton = Me.btnHelpRetour
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(344, 311)
        Me.ControlBox = False
        Me.Controls.Add(Me.tbxHelpCopyright)
        Me.Controls.Add(Me.tbxHelpDetails)
        Me.Controls.Add(Me.btnHelpRetour)
        Me.Controls.Add(Me.btnHelpUpdating)
        Me.Controls.Add(Me.btnHelpSearch)
        Me.Controls.Add(Me.btnHelpStats)
        Me.Controls.Add(Me.btnHelpMuwasafat)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHelp"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المرجع  كساندر - المساعد"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
