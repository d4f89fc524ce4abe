<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlerts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlerts))
        Label1 = New System.Windows.Forms.Label
        tbxAlert1 = New System.Windows.Forms.TextBox
        tbxAlert2 = New System.Windows.Forms.TextBox
        tbxAlert4 = New System.Windows.Forms.TextBox
        tbxAlert3 = New System.Windows.Forms.TextBox
        tbxAlert5 = New System.Windows.Forms.TextBox
        btnSaveChanges = New System.Windows.Forms.Button
        lblAlert1 = New System.Windows.Forms.Label
        lblAlert2 = New System.Windows.Forms.Label
        lblAlert4 = New System.Windows.Forms.Label
        lblAlert3 = New System.Windows.Forms.Label
        lblAlert5 = New System.Windows.Forms.Label
        btnDelAlert1 = New System.Windows.Forms.Button
        ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        btnDelAlert2 = New System.Windows.Forms.Button
        btnDelAlert4 = New System.Windows.Forms.Button
        btnDelAlert3 = New System.Windows.Forms.Button
        btnDelAlert5 = New System.Windows.Forms.Button
        lblWarning = New System.Windows.Forms.Label
        lblSavingChanges = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(553, 55)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "عند جلب الإرسالات الأسبوعية، الرجاء حفظ الأحكام التي تحمل المواضيع التالية أو الت" & _
        "ي تحتوي على العبارات التالية في ملخصها، وإبلاغي عنها:"
        '
        'tbxAlert1
        '
        Me.tbxAlert1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxAlert1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxAlert1.ForeColor = System.Drawing.Color.Maroon
        Me.tbxAlert1.Location = New System.Drawing.Point(83, 93)
        Me.tbxAlert1.MaxLength = 200
        Me.tbxAlert1.Name = "tbxAlert1"
        Me.tbxAlert1.Size = New System.Drawing.Size(422, 25)
        Me.tbxAlert1.TabIndex = 1
        '
        'tbxAlert2
        '
        Me.tbxAlert2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxAlert2.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxAlert2.ForeColor = System.Drawing.Color.Maroon
        Me.tbxAlert2.Location = New System.Drawing.Point(83, 126)
        Me.tbxAlert2.MaxLength = 200
        Me.tbxAlert2.Name = "tbxAlert2"
        Me.tbxAlert2.Size = New System.Drawing.Size(422, 25)
        Me.tbxAlert2.TabIndex = 2
        '
        'tbxAlert4
        '
        Me.tbxAlert4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxAlert4.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxAlert4.ForeColor = System.Drawing.Color.Maroon
        Me.tbxAlert4.Location = New System.Drawing.Point(83, 192)
        Me.tbxAlert4.MaxLength = 200
        Me.tbxAlert4.Name = "tbxAlert4"
        Me.tbxAlert4.Size = New System.Drawing.Size(422, 25)
        Me.tbxAlert4.TabIndex = 4
        '
        'tbxAlert3
        '
        Me.tbxAlert3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxAlert3.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxAlert3.ForeColor = System.Drawing.Color.Maroon
        Me.tbxAlert3.Location = New System.Drawing.Point(83, 159)
        Me.tbxAlert3.MaxLength = 200
        Me.tbxAlert3.Name = "tbxAlert3"
        Me.tbxAlert3.Size = New System.Drawing.Size(422, 25)
        Me.tbxAlert3.TabIndex = 3
        '
        'tbxAlert5
        '
        Me.tbxAlert5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxAlert5.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxAlert5.ForeColor = System.Drawing.Color.Maroon
        Me.tbxAlert5.Location = New System.Drawing.Point(83, 225)
        Me.tbxAlert5.MaxLength = 200
        Me.tbxAlert5.Name = "tbxAlert5"
        Me.tbxAlert5.Size = New System.Drawing.Size(422, 25)
        Me.tbxAlert5.TabIndex = 5
        '
        'btnSaveChanges
        '
        Me.btnSaveChanges.BackColor = System.Drawing.Color.Gainsboro
        Me.btnSaveChanges.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveChanges.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveChanges.Location = New System.Drawing.Point(214, 282)
        Me.btnSaveChanges.Name = "btnSaveChanges"
        Me.btnSaveChanges.Size = New System.Drawing.Size(139, 30)
        Me.btnSaveChanges.TabIndex = 6
        Me.btnSaveChanges.Text = "حفظ"
        Me.ToolTip1.SetToolTip(Me.btnSaveChanges, "save changes")
        Me.btnSaveChanges.UseVisualStyleBackColor = False
        '
        'lblAlert1
        '
        Me.lblAlert1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAlert1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlert1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAlert1.Location = New System.Drawing.Point(4, 94)
        Me.lblAlert1.Name = "lblAlert1"
        Me.lblAlert1.Size = New System.Drawing.Size(73, 19)
        Me.lblAlert1.TabIndex = 7
        Me.lblAlert1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblAlert1, "type of search")
        Me.lblAlert1.Visible = False
        '
        'lblAlert2
        '
        Me.lblAlert2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAlert2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlert2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAlert2.Location = New System.Drawing.Point(4, 127)
        Me.lblAlert2.Name = "lblAlert2"
        Me.lblAlert2.Size = New System.Drawing.Size(73, 19)
        Me.lblAlert2.TabIndex = 8
        Me.lblAlert2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblAlert2, "type of search")
        Me.lblAlert2.Visible = False
        '
        'lblAlert4
        '
        Me.lblAlert4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAlert4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlert4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAlert4.Location = New System.Drawing.Point(4, 193)
        Me.lblAlert4.Name = "lblAlert4"
        Me.lblAlert4.Size = New System.Drawing.Size(73, 19)
        Me.lblAlert4.TabIndex = 10
        Me.lblAlert4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblAlert4, "type of search")
        Me.lblAlert4.Visible = False
        '
        'lblAlert3
        '
        Me.lblAlert3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAlert3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlert3.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAlert3.Location = New System.Drawing.Point(4, 160)
        Me.lblAlert3.Name = "lblAlert3"
        Me.lblAlert3.Size = New System.Drawing.Size(73, 19)
        Me.lblAlert3.TabIndex = 9
        Me.lblAlert3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblAlert3, "type of search")
        Me.lblAlert3.Visible = False
        '
        'lblAlert5
        '
        Me.lblAlert5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAlert5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlert5.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAlert5.Location = New System.Drawing.Point(4, 226)
        Me.lblAlert5.Name = "lblAlert5"
        Me.lblAlert5.Size = New System.Drawing.Size(73, 19)
        Me.lblAlert5.TabIndex = 11
        Me.lblAlert5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblAlert5, "type of search")
        Me.lblAlert5.Visible = False
        '
        'btnDelAlert1
        '
        Me.btnDelAlert1.BackColor = System.Drawing.Color.Bisque
        Me.btnDelAlert1.FlatAppearance.BorderSize = 0
        Me.btnDelAlert1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAlert1.Image = CType(resources.GetObject("btnDelAlert1.Image"), System.Drawing.Image)
        Me.btnDelAlert1.Location = New System.Drawing.Point(511, 93)
        Me.btnDelAlert1.Name = "btnDelAlert1"
        Me.btnDelAlert1.Size = New System.Drawing.Size(25, 23)
        Me.btnDelAlert1.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnDelAlert1, "delete topic or string")
        Me.btnDelAlert1.UseVisualStyleBackColor = False
        Me.btnDelAlert1.Visible = False
        '
        'btnDelAlert2
        '
        Me.btnDelAlert2.BackColor = System.Drawing.Color.Bisque
        Me.btnDelAlert2.FlatAppearance.BorderSize = 0
        Me.btnDelAlert2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAlert2.Image = CType(resources.GetObject("btnDelAlert2.Image"), System.Drawing.Image)
        Me.btnDelAlert2.Location = New System.Drawing.Point(511, 127)
        Me.btnDelAlert2.Name = "btnDelAlert2"
        Me.btnDelAlert2.Size = New System.Drawing.Size(25, 23)
        Me.btnDelAlert2.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnDelAlert2, "delete topic or string")
        Me.btnDelAlert2.UseVisualStyleBackColor = False
        Me.btnDelAlert2.Visible = False
        '
        'btnDelAlert4
        '
        Me.btnDelAlert4.BackColor = System.Drawing.Color.Bisque
        Me.btnDelAlert4.FlatAppearance.BorderSize = 0
        Me.btnDelAlert4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAlert4.Image = CType(resources.GetObject("btnDelAlert4.Image"), System.Drawing.Image)
        Me.btnDelAlert4.Location = New System.Drawing.Point(511, 195)
        Me.btnDelAlert4.Name = "btnDelAlert4"
        Me.btnDelAlert4.Size = New System.Drawing.Size(25, 23)
        Me.btnDelAlert4.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.btnDelAlert4, "delete topic or string")
        Me.btnDelAlert4.UseVisualStyleBackColor = False
        Me.btnDelAlert4.Visible = False
        '
        'btnDelAlert3
        '
        Me.btnDelAlert3.BackColor = System.Drawing.Color.Bisque
        Me.btnDelAlert3.FlatAppearance.BorderSize = 0
        Me.btnDelAlert3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAlert3.Image = CType(resources.GetObject("btnDelAlert3.Image"), System.Drawing.Image)
        Me.btnDelAlert3.Location = New System.Drawing.Point(511, 161)
        Me.btnDelAlert3.Name = "btnDelAlert3"
        Me.btnDelAlert3.Size = New System.Drawing.Size(25, 23)
        Me.btnDelAlert3.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btnDelAlert3, "delete topic or string")
        Me.btnDelAlert3.UseVisualStyleBackColor = False
        Me.btnDelAlert3.Visible = False
        '
        'btnDelAlert5
        '
        Me.btnDelAlert5.BackColor = System.Drawing.Color.Bisque
        Me.btnDelAlert5.FlatAppearance.BorderSize = 0
        Me.btnDelAlert5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAlert5.Image = CType(resources.GetObject("btnDelAlert5.Image"), System.Drawing.Image)
        Me.btnDelAlert5.Location = New System.Drawing.Point(511, 227)
        Me.btnDelAlert5.Name = "btnDelAlert5"
        Me.btnDelAlert5.Size = New System.Drawing.Size(25, 23)
        Me.btnDelAlert5.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.btnDelAlert5, "delete topic or string")
        Me.btnDelAlert5.UseVisualStyleBackColor = False
        Me.btnDelAlert5.Visible = False
        '
        'lblWarning
        '
        Me.lblWarning.BackColor = System.Drawing.Color.LightYellow
        Me.lblWarning.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.Purple
        Me.lblWarning.Location = New System.Drawing.Point(180, 66)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(223, 23)
        Me.lblWarning.TabIndex = 17
        Me.lblWarning.Text = "ثمانية أحرف على الأقل للبحث الحرفي"
        Me.lblWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWarning.Visible = False
        '
        'lblSavingChanges
        '
        Me.lblSavingChanges.BackColor = System.Drawing.Color.LightGreen
        Me.lblSavingChanges.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSavingChanges.ForeColor = System.Drawing.Color.Purple
        Me.lblSavingChanges.Location = New System.Drawing.Point(187, 313)
        Me.lblSavingChanges.Name = "lblSavingChanges"
        Me.lblSavingChanges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSavingChanges.Size = New System.Drawing.Size(194, 23)
        Me.lblSavingChanges.TabIndex = 18
        Me.lblSavingChanges.Text = "... saving changes ..."
        Me.lblSavingChanges.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSavingChanges.Visible = False
        '
        'frmAlerts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGreen
        Me.ClientSize = New System.Drawing.Size(558, 336)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSavingChanges)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.btnDelAlert5)
        Me.Controls.Add(Me.btnDelAlert4)
        Me.Controls.Add(Me.btnDelAlert3)
        Me.Controls.Add(Me.btnDelAlert2)
        Me.Controls.Add(Me.btnDelAlert1)
        Me.Controls.Add(Me.lblAlert5)
        Me.Controls.Add(Me.lblAlert4)
        Me.Controls.Add(Me.lblAlert3)
        Me.Controls.Add(Me.lblAlert2)
        Me.Controls.Add(Me.lblAlert1)
        Me.Controls.Add(Me.btnSaveChanges)
        Me.Controls.Add(Me.tbxAlert5)
        Me.Controls.Add(Me.tbxAlert4)
        Me.Controls.Add(Me.tbxAlert3)
        Me.Controls.Add(Me.tbxAlert2)
        Me.Controls.Add(Me.tbxAlert1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAlerts"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.[Yes]
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "الإبلاغ فور الصدور (Alerts)"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxAlert1 As System.Windows.Forms.TextBox
    Friend WithEvents tbxAlert2 As System.Windows.Forms.TextBox
    Friend WithEvents tbxAlert4 As System.Windows.Forms.TextBox
    Friend WithEvents tbxAlert3 As System.Windows.Forms.TextBox
    Friend WithEvents tbxAlert5 As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveChanges As System.Windows.Forms.Button
    Friend WithEvents lblAlert1 As System.Windows.Forms.Label
    Friend WithEvents lblAlert2 As System.Windows.Forms.Label
    Friend WithEvents lblAlert4 As System.Windows.Forms.Label
    Friend WithEvents lblAlert3 As System.Windows.Forms.Label
    Friend WithEvents lblAlert5 As System.Windows.Forms.Label
    Friend WithEvents btnDelAlert1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnDelAlert2 As System.Windows.Forms.Button
    Friend WithEvents btnDelAlert4 As System.Windows.Forms.Button
    Friend WithEvents btnDelAlert3 As System.Windows.Forms.Button
    Friend WithEvents btnDelAlert5 As System.Windows.Forms.Button
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblSavingChanges As System.Windows.Forms.Label
End Class
