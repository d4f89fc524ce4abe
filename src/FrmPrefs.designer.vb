Partial Class FrmPrefs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grbRecherche As System.Windows.Forms.GroupBox
    Friend WithEvents rbOnTanfizAlBahs As System.Windows.Forms.RadioButton
    Friend WithEvents rbOnChooseTopic As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnSavePrefs = New System.Windows.Forms.Button()
        Me.grbxMiseAJour = New System.Windows.Forms.GroupBox()
        Me.rbManualUpdate = New System.Windows.Forms.RadioButton()
        Me.rbAutoUpdate = New System.Windows.Forms.RadioButton()
        Me.tbxNumEnvoi = New System.Windows.Forms.TextBox()
        Me.btnMnlsum = New System.Windows.Forms.Button()
        Me.btnCryptPass = New System.Windows.Forms.Button()
        Me.btnUpdateMnlreg = New System.Windows.Forms.Button()
        Me.btnFileList = New System.Windows.Forms.Button()
        Me.tbxAccessCode = New System.Windows.Forms.TextBox()
        Me.btnTahdithManu = New System.Windows.Forms.Button()
        Me.grbRecherche = New System.Windows.Forms.GroupBox()
        Me.rbOnTanfizAlBahs = New System.Windows.Forms.RadioButton()
        Me.rbOnChooseTopic = New System.Windows.Forms.RadioButton()
        Me.grbxMiseAJour.SuspendLayout()
        Me.grbRecherche.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSavePrefs
        '
        Me.btnSavePrefs.BackColor = System.Drawing.Color.LightGray
        Me.btnSavePrefs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSavePrefs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnSavePrefs.ForeColor = System.Drawing.Color.Black
        Me.btnSavePrefs.Location = New System.Drawing.Point(98, 160)
        Me.btnSavePrefs.Name = "btnSavePrefs"
        Me.btnSavePrefs.Size = New System.Drawing.Size(178, 30)
        Me.btnSavePrefs.TabIndex = 6
        Me.btnSavePrefs.Text = "تسجيل التفضيلات"
        Me.btnSavePrefs.UseVisualStyleBackColor = False
        '
        'grbxMiseAJour
        '
        Me.grbxMiseAJour.Controls.Add(Me.rbManualUpdate)
        Me.grbxMiseAJour.Controls.Add(Me.btnTahdithManu)
        Me.grbxMiseAJour.Controls.Add(Me.rbAutoUpdate)
        Me.grbxMiseAJour.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.grbxMiseAJour.ForeColor = System.Drawing.Color.Black
        Me.grbxMiseAJour.Location = New System.Drawing.Point(12, 19)
        Me.grbxMiseAJour.Name = "grbxMiseAJour"
        Me.grbxMiseAJour.Size = New System.Drawing.Size(160, 120)
        Me.grbxMiseAJour.TabIndex = 8
        Me.grbxMiseAJour.TabStop = False
        Me.grbxMiseAJour.Text = "التحديث"
        '
        'rbManualUpdate
        '
        Me.rbManualUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbManualUpdate.Location = New System.Drawing.Point(86, 57)
        Me.rbManualUpdate.Name = "rbManualUpdate"
        Me.rbManualUpdate.Size = New System.Drawing.Size(62, 25)
        Me.rbManualUpdate.TabIndex = 1
        Me.rbManualUpdate.Text = "يدوي"
        '
        'rbAutoUpdate
        '
        Me.rbAutoUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbAutoUpdate.Location = New System.Drawing.Point(91, 28)
        Me.rbAutoUpdate.Name = "rbAutoUpdate"
        Me.rbAutoUpdate.Size = New System.Drawing.Size(57, 25)
        Me.rbAutoUpdate.TabIndex = 0
        Me.rbAutoUpdate.Text = "آلي"
        '
        'tbxNumEnvoi
        '
        Me.tbxNumEnvoi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxNumEnvoi.Location = New System.Drawing.Point(418, 8)
        Me.tbxNumEnvoi.Name = "tbxNumEnvoi"
        Me.tbxNumEnvoi.Size = New System.Drawing.Size(32, 22)
        Me.tbxNumEnvoi.TabIndex = 9
        Me.tbxNumEnvoi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnMnlsum
        '
        Me.btnMnlsum.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnMnlsum.Location = New System.Drawing.Point(416, 32)
        Me.btnMnlsum.Name = "btnMnlsum"
        Me.btnMnlsum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnMnlsum.Size = New System.Drawing.Size(126, 46)
        Me.btnMnlsum.TabIndex = 10
        Me.btnMnlsum.Text = "1. Transformation de lldcsumMOMcrypte en mnlsum ##.idr"
        Me.btnMnlsum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCryptPass
        '
        Me.btnCryptPass.ForeColor = System.Drawing.Color.White
        Me.btnCryptPass.Location = New System.Drawing.Point(419, 80)
        Me.btnCryptPass.Name = "btnCryptPass"
        Me.btnCryptPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCryptPass.Size = New System.Drawing.Size(125, 46)
        Me.btnCryptPass.TabIndex = 11
        Me.btnCryptPass.Text = "2. Cryptage passE.txt en mnlpassC.idr"
        Me.btnCryptPass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUpdateMnlreg
        '
        Me.btnUpdateMnlreg.ForeColor = System.Drawing.Color.White
        Me.btnUpdateMnlreg.Location = New System.Drawing.Point(416, 128)
        Me.btnUpdateMnlreg.Name = "btnUpdateMnlreg"
        Me.btnUpdateMnlreg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUpdateMnlreg.Size = New System.Drawing.Size(125, 46)
        Me.btnUpdateMnlreg.TabIndex = 12
        Me.btnUpdateMnlreg.Text = "3. Update manuel de mnlreg.idr, et ev. mnlhel.idr "
        Me.btnUpdateMnlreg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFileList
        '
        Me.btnFileList.ForeColor = System.Drawing.Color.White
        Me.btnFileList.Location = New System.Drawing.Point(416, 176)
        Me.btnFileList.Name = "btnFileList"
        Me.btnFileList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnFileList.Size = New System.Drawing.Size(125, 46)
        Me.btnFileList.TabIndex = 13
        Me.btnFileList.Text = "4. Creation de mnlFileList ##.idr"
        Me.btnFileList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxAccessCode
        '
        Me.tbxAccessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tbxAccessCode.Location = New System.Drawing.Point(462, 8)
        Me.tbxAccessCode.Name = "tbxAccessCode"
        Me.tbxAccessCode.Size = New System.Drawing.Size(70, 22)
        Me.tbxAccessCode.TabIndex = 14
        Me.tbxAccessCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnTahdithManu
        '
        Me.btnTahdithManu.BackColor = System.Drawing.Color.LemonChiffon
        Me.btnTahdithManu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTahdithManu.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTahdithManu.Location = New System.Drawing.Point(16, 84)
        Me.btnTahdithManu.Name = "btnTahdithManu"
        Me.btnTahdithManu.Size = New System.Drawing.Size(132, 30)
        Me.btnTahdithManu.TabIndex = 2
        Me.btnTahdithManu.Text = "إجراء التحديث اليدوي"
        Me.btnTahdithManu.UseVisualStyleBackColor = False
        '
        'grbRecherche
        '
        Me.grbRecherche.Controls.Add(Me.rbOnTanfizAlBahs)
        Me.grbRecherche.Controls.Add(Me.rbOnChooseTopic)
        Me.grbRecherche.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.grbRecherche.ForeColor = System.Drawing.Color.Black
        Me.grbRecherche.Location = New System.Drawing.Point(187, 17)
        Me.grbRecherche.Name = "grbRecherche"
        Me.grbRecherche.Size = New System.Drawing.Size(188, 122)
        Me.grbRecherche.TabIndex = 9
        Me.grbRecherche.TabStop = False
        Me.grbRecherche.Text = "تنفيذ البحث"
        '
        'rbOnTanfizAlBahs
        '
        Me.rbOnTanfizAlBahs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbOnTanfizAlBahs.Location = New System.Drawing.Point(2, 74)
        Me.rbOnTanfizAlBahs.Name = "rbOnTanfizAlBahs"
        Me.rbOnTanfizAlBahs.Size = New System.Drawing.Size(175, 25)
        Me.rbOnTanfizAlBahs.TabIndex = 1
        Me.rbOnTanfizAlBahs.Text = "عند الكبس على ""تنفيذ البحث"""
        '
        'rbOnChooseTopic
        '
        Me.rbOnChooseTopic.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rbOnChooseTopic.Location = New System.Drawing.Point(17, 37)
        Me.rbOnChooseTopic.Name = "rbOnChooseTopic"
        Me.rbOnChooseTopic.Size = New System.Drawing.Size(160, 25)
        Me.rbOnChooseTopic.TabIndex = 0
        Me.rbOnChooseTopic.Text = "عند إختيار موضوع"
        '
        'FrmPrefs
        '
        Me.AcceptButton = Me.btnSavePrefs
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.SandyBrown
        Me.ClientSize = New System.Drawing.Size(382, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.grbRecherche)
        Me.Controls.Add(Me.tbxAccessCode)
        Me.Controls.Add(Me.btnFileList)
        Me.Controls.Add(Me.btnUpdateMnlreg)
        Me.Controls.Add(Me.btnCryptPass)
        Me.Controls.Add(Me.btnMnlsum)
        Me.Controls.Add(Me.tbxNumEnvoi)
        Me.Controls.Add(Me.grbxMiseAJour)
        Me.Controls.Add(Me.btnSavePrefs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPrefs"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "المرجع كساندر- التفضيلات"
        Me.TopMost = True
        Me.grbxMiseAJour.ResumeLayout(False)
        Me.grbRecherche.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnSavePrefs As System.Windows.Forms.Button
    Friend WithEvents grbxMiseAJour As System.Windows.Forms.GroupBox
    Friend WithEvents rbManualUpdate As System.Windows.Forms.RadioButton
    Friend WithEvents rbAutoUpdate As System.Windows.Forms.RadioButton
    Friend WithEvents tbxNumEnvoi As System.Windows.Forms.TextBox
    Friend WithEvents btnMnlsum As System.Windows.Forms.Button
    Friend WithEvents btnCryptPass As System.Windows.Forms.Button
    Friend WithEvents btnUpdateMnlreg As System.Windows.Forms.Button
    Friend WithEvents btnFileList As System.Windows.Forms.Button
    Friend WithEvents tbxAccessCode As System.Windows.Forms.TextBox
    Friend WithEvents btnTahdithManu As System.Windows.Forms.Button
End Class
