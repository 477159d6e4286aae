<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRéférencementDefProv
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRéférencementDefProv))
        Me.lblApplication = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.btnSuivant = New System.Windows.Forms.Button
        Me.txtCode1 = New System.Windows.Forms.TextBox
        Me.txtCode2 = New System.Windows.Forms.TextBox
        Me.txtCode3 = New System.Windows.Forms.TextBox
        Me.txtCode5 = New System.Windows.Forms.TextBox
        Me.txtCode4 = New System.Windows.Forms.TextBox
        Me.lblConsigne = New System.Windows.Forms.Label
        Me.linkLabPasserCommande = New System.Windows.Forms.LinkLabel
        Me.lblVotreNumLicence = New System.Windows.Forms.Label
        Me.lblNuméroLicence = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblApplication
        '
        Me.lblApplication.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplication.Location = New System.Drawing.Point(12, 9)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.Size = New System.Drawing.Size(390, 29)
        Me.lblApplication.TabIndex = 24
        Me.lblApplication.Text = "Quanelor Rapprochement"
        Me.lblApplication.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(12, 38)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(390, 29)
        Me.lblVersion.TabIndex = 25
        Me.lblVersion.Text = "Version 1.0.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(408, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(78, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Location = New System.Drawing.Point(229, 344)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(125, 28)
        Me.btnAnnuler.TabIndex = 27
        Me.btnAnnuler.Text = "&Annuler"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnSuivant
        '
        Me.btnSuivant.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuivant.Location = New System.Drawing.Point(360, 344)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(125, 28)
        Me.btnSuivant.TabIndex = 26
        Me.btnSuivant.Text = "&Référencer"
        Me.btnSuivant.UseVisualStyleBackColor = True
        '
        'txtCode1
        '
        Me.txtCode1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode1.Location = New System.Drawing.Point(18, 308)
        Me.txtCode1.MaxLength = 5
        Me.txtCode1.Name = "txtCode1"
        Me.txtCode1.Size = New System.Drawing.Size(91, 22)
        Me.txtCode1.TabIndex = 0
        Me.txtCode1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode2
        '
        Me.txtCode2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode2.Location = New System.Drawing.Point(112, 308)
        Me.txtCode2.MaxLength = 5
        Me.txtCode2.Name = "txtCode2"
        Me.txtCode2.Size = New System.Drawing.Size(91, 22)
        Me.txtCode2.TabIndex = 1
        Me.txtCode2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode3
        '
        Me.txtCode3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode3.Location = New System.Drawing.Point(206, 308)
        Me.txtCode3.MaxLength = 5
        Me.txtCode3.Name = "txtCode3"
        Me.txtCode3.Size = New System.Drawing.Size(91, 22)
        Me.txtCode3.TabIndex = 2
        Me.txtCode3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode5
        '
        Me.txtCode5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode5.Location = New System.Drawing.Point(394, 308)
        Me.txtCode5.MaxLength = 5
        Me.txtCode5.Name = "txtCode5"
        Me.txtCode5.Size = New System.Drawing.Size(91, 22)
        Me.txtCode5.TabIndex = 4
        Me.txtCode5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCode4
        '
        Me.txtCode4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode4.Location = New System.Drawing.Point(300, 308)
        Me.txtCode4.MaxLength = 5
        Me.txtCode4.Name = "txtCode4"
        Me.txtCode4.Size = New System.Drawing.Size(91, 22)
        Me.txtCode4.TabIndex = 3
        Me.txtCode4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblConsigne
        '
        Me.lblConsigne.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsigne.Location = New System.Drawing.Point(16, 140)
        Me.lblConsigne.Name = "lblConsigne"
        Me.lblConsigne.Size = New System.Drawing.Size(470, 105)
        Me.lblConsigne.TabIndex = 33
        Me.lblConsigne.Text = "A"
        '
        'linkLabPasserCommande
        '
        Me.linkLabPasserCommande.Location = New System.Drawing.Point(19, 270)
        Me.linkLabPasserCommande.Name = "linkLabPasserCommande"
        Me.linkLabPasserCommande.Size = New System.Drawing.Size(466, 23)
        Me.linkLabPasserCommande.TabIndex = 34
        Me.linkLabPasserCommande.TabStop = True
        Me.linkLabPasserCommande.Text = "Passer commande"
        Me.linkLabPasserCommande.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVotreNumLicence
        '
        Me.lblVotreNumLicence.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVotreNumLicence.Location = New System.Drawing.Point(14, 100)
        Me.lblVotreNumLicence.Name = "lblVotreNumLicence"
        Me.lblVotreNumLicence.Size = New System.Drawing.Size(271, 29)
        Me.lblVotreNumLicence.TabIndex = 35
        Me.lblVotreNumLicence.Text = "Votre numéro de licence est le suivant :"
        Me.lblVotreNumLicence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNuméroLicence
        '
        Me.lblNuméroLicence.Font = New System.Drawing.Font("Times New Roman", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNuméroLicence.Location = New System.Drawing.Point(291, 100)
        Me.lblNuméroLicence.Name = "lblNuméroLicence"
        Me.lblNuméroLicence.Size = New System.Drawing.Size(194, 29)
        Me.lblNuméroLicence.TabIndex = 36
        Me.lblNuméroLicence.Text = "123456789012345"
        Me.lblNuméroLicence.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRéférencementDefProv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 387)
        Me.Controls.Add(Me.lblNuméroLicence)
        Me.Controls.Add(Me.lblVotreNumLicence)
        Me.Controls.Add(Me.linkLabPasserCommande)
        Me.Controls.Add(Me.lblConsigne)
        Me.Controls.Add(Me.txtCode4)
        Me.Controls.Add(Me.txtCode5)
        Me.Controls.Add(Me.txtCode3)
        Me.Controls.Add(Me.txtCode2)
        Me.Controls.Add(Me.txtCode1)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnSuivant)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRéférencementDefProv"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblApplication As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnSuivant As System.Windows.Forms.Button
    Friend WithEvents txtCode1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCode4 As System.Windows.Forms.TextBox
    Friend WithEvents lblConsigne As System.Windows.Forms.Label
    Friend WithEvents linkLabPasserCommande As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVotreNumLicence As System.Windows.Forms.Label
    Friend WithEvents lblNuméroLicence As System.Windows.Forms.Label
End Class
