<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmLawArticle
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

    Friend WithEvents tbxMada As System.Windows.Forms.TextBox
    Friend WithEvents lblLoiEtNumero As System.Windows.Forms.Label
    Friend WithEvents rtbxTexteArticle As System.Windows.Forms.RichTextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbxMada = New System.Windows.Forms.TextBox()
        Me.lblLoiEtNumero = New System.Windows.Forms.Label()
        Me.rtbxTexteArticle = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'tbxMada
        '
        Me.tbxMada.BackColor = System.Drawing.Color.LemonChiffon
        Me.tbxMada.Location = New System.Drawing.Point(12, 12)
        Me.tbxMada.Name = "tbxMada"
        Me.tbxMada.Size = New System.Drawing.Size(80, 26)
        Me.tbxMada.TabIndex = 0
        '
        'lblLoiEtNumero
        '
        Me.lblLoiEtNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblLoiEtNumero.ForeColor = System.Drawing.Color.White
        Me.lblLoiEtNumero.Location = New System.Drawing.Point(100, 12)
        Me.lblLoiEtNumero.Name = "lblLoiEtNumero"
        Me.lblLoiEtNumero.Size = New System.Drawing.Size(440, 28)
        Me.lblLoiEtNumero.TabIndex = 1
        '
        'rtbxTexteArticle
        '
        Me.rtbxTexteArticle.BackColor = System.Drawing.Color.LemonChiffon
        Me.rtbxTexteArticle.Location = New System.Drawing.Point(12, 48)
        Me.rtbxTexteArticle.Name = "rtbxTexteArticle"
        Me.rtbxTexteArticle.ReadOnly = True
        Me.rtbxTexteArticle.Size = New System.Drawing.Size(528, 300)
        Me.rtbxTexteArticle.TabIndex = 2
        Me.rtbxTexteArticle.Text = ""
        '
        'FrmLawArticle
        '
        Me.BackColor = System.Drawing.Color.Firebrick
        Me.ClientSize = New System.Drawing.Size(552, 360)
        Me.Controls.Add(Me.rtbxTexteArticle)
        Me.Controls.Add(Me.lblLoiEtNumero)
        Me.Controls.Add(Me.tbxMada)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLawArticle"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المرجع - نص المادة"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
