<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChoixTypeRéférencement
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChoixTypeRéférencement))
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.btnSuivant = New System.Windows.Forms.Button
        Me.lblApplication = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.optProvisoire = New System.Windows.Forms.RadioButton
        Me.optDéfinitif = New System.Windows.Forms.RadioButton
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Location = New System.Drawing.Point(153, 374)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(125, 28)
        Me.btnAnnuler.TabIndex = 12
        Me.btnAnnuler.Text = "&Précédent"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnSuivant
        '
        Me.btnSuivant.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuivant.Location = New System.Drawing.Point(284, 374)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(125, 28)
        Me.btnSuivant.TabIndex = 11
        Me.btnSuivant.Text = "&Suivant"
        Me.btnSuivant.UseVisualStyleBackColor = True
        '
        'lblApplication
        '
        Me.lblApplication.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplication.Location = New System.Drawing.Point(12, 9)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.Size = New System.Drawing.Size(313, 29)
        Me.lblApplication.TabIndex = 24
        Me.lblApplication.Text = "Quanelor Rapprochement"
        Me.lblApplication.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(12, 38)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(313, 29)
        Me.lblVersion.TabIndex = 25
        Me.lblVersion.Text = "Version 1.0.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'optProvisoire
        '
        Me.optProvisoire.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optProvisoire.Location = New System.Drawing.Point(17, 90)
        Me.optProvisoire.Name = "optProvisoire"
        Me.optProvisoire.Size = New System.Drawing.Size(350, 118)
        Me.optProvisoire.TabIndex = 26
        Me.optProvisoire.TabStop = True
        Me.optProvisoire.Text = resources.GetString("optProvisoire.Text")
        Me.optProvisoire.UseVisualStyleBackColor = True
        '
        'optDéfinitif
        '
        Me.optDéfinitif.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDéfinitif.Location = New System.Drawing.Point(17, 214)
        Me.optDéfinitif.Name = "optDéfinitif"
        Me.optDéfinitif.Size = New System.Drawing.Size(350, 118)
        Me.optDéfinitif.TabIndex = 27
        Me.optDéfinitif.TabStop = True
        Me.optDéfinitif.Text = resources.GetString("optDéfinitif.Text")
        Me.optDéfinitif.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(14, 352)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(59, 13)
        Me.LinkLabel1.TabIndex = 28
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "LinkLabel1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(331, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(78, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'frmChoixTypeRéférencement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 414)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.optDéfinitif)
        Me.Controls.Add(Me.optProvisoire)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnSuivant)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmChoixTypeRéférencement"
        Me.Text = "   Choix Type de Référencement"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnSuivant As System.Windows.Forms.Button
    Friend WithEvents lblApplication As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents optProvisoire As System.Windows.Forms.RadioButton
    Friend WithEvents optDéfinitif As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
