<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmDownload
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rtbxAnnonceCurrent As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rtbxAnnonceCurrent = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(3, 313)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(446, 61)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(46, 374)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(360, 29)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "...................الرجاء الإنتظار....................."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(12, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(428, 42)
        Me.Label3.TabIndex = 2
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtbxAnnonceCurrent
        '
        Me.rtbxAnnonceCurrent.BackColor = System.Drawing.Color.Bisque
        Me.rtbxAnnonceCurrent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbxAnnonceCurrent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.rtbxAnnonceCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbxAnnonceCurrent.ForeColor = System.Drawing.Color.Black
        Me.rtbxAnnonceCurrent.Location = New System.Drawing.Point(28, 65)
        Me.rtbxAnnonceCurrent.Name = "rtbxAnnonceCurrent"
        Me.rtbxAnnonceCurrent.ReadOnly = True
        Me.rtbxAnnonceCurrent.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbxAnnonceCurrent.ShowSelectionMargin = True
        Me.rtbxAnnonceCurrent.Size = New System.Drawing.Size(388, 245)
        Me.rtbxAnnonceCurrent.TabIndex = 37
        Me.rtbxAnnonceCurrent.TabStop = False
        Me.rtbxAnnonceCurrent.Text = ""
        '
        'frmDownload
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(452, 403)
        Me.ControlBox = False
        Me.Controls.Add(Me.rtbxAnnonceCurrent)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDownload"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المرجع كساندر - تحديث"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
