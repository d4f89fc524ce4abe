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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grbxMiseAJour = New System.Windows.Forms.GroupBox()
        Me.rbManualUpdate = New System.Windows.Forms.RadioButton()
        Me.rbAutoUpdate = New System.Windows.Forms.RadioButton()
        Me.tbxNumEnvoi = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.tbxAccessCode = New System.Windows.Forms.TextBox()
        Me.btnTahdithManu = New System.Windows.Forms.Button()
        Me.grbRecherche = New System.Windows.Forms.GroupBox()
        Me.rbOnTanfizAlBahs = New System.Windows.Forms.RadioButton()
        Me.rbOnChooseTopic = New System.Windows.Forms.RadioButton()
        Me.grbxMiseAJour.SuspendLayout()
        Me.grbRecherche.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(98, 160)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(178, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "تسجيل التفضيلات"
        Me.Button1.UseVisualStyleBackColor = False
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
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button2.Location = New System.Drawing.Point(416, 32)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(126, 46)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "1. Transformation de lldcsumMOMcrypte en mnlsum ##.idr"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(419, 80)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button3.Size = New System.Drawing.Size(125, 46)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "2. Cryptage passE.txt en mnlpassC.idr"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(416, 128)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(125, 46)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "3. Update manuel de mnlreg.idr, et ev. mnlhel.idr "
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(416, 176)
        Me.Button5.Name = "Button5"
        Me.Button5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button5.Size = New System.Drawing.Size(125, 46)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "4. Creation de mnlFileList ##.idr"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.SandyBrown
        Me.ClientSize = New System.Drawing.Size(382, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.grbRecherche)
        Me.Controls.Add(Me.tbxAccessCode)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.tbxNumEnvoi)
        Me.Controls.Add(Me.grbxMiseAJour)
        Me.Controls.Add(Me.Button1)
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

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents grbxMiseAJour As System.Windows.Forms.GroupBox
    Friend WithEvents rbManualUpdate As System.Windows.Forms.RadioButton
    Friend WithEvents rbAutoUpdate As System.Windows.Forms.RadioButton
    Friend WithEvents tbxNumEnvoi As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents tbxAccessCode As System.Windows.Forms.TextBox
    Friend WithEvents btnTahdithManu As System.Windows.Forms.Button
End Class
