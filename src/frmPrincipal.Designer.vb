<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.lblApplication = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblLibellé = New System.Windows.Forms.Label
        Me.txtLibellé = New System.Windows.Forms.TextBox
        Me.lblRéférence = New System.Windows.Forms.Label
        Me.txtRéférence = New System.Windows.Forms.TextBox
        Me.lblMontant = New System.Windows.Forms.Label
        Me.txtMontant = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblApplication
        '
        Me.lblApplication.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplication.Location = New System.Drawing.Point(12, 9)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.Size = New System.Drawing.Size(313, 29)
        Me.lblApplication.TabIndex = 24
        Me.lblApplication.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(12, 38)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(313, 29)
        Me.lblVersion.TabIndex = 25
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLibellé
        '
        Me.lblLibellé.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLibellé.Location = New System.Drawing.Point(14, 100)
        Me.lblLibellé.Name = "lblLibellé"
        Me.lblLibellé.Size = New System.Drawing.Size(125, 23)
        Me.lblLibellé.TabIndex = 10
        Me.lblLibellé.Text = "Libellé :"
        '
        'txtLibellé
        '
        Me.txtLibellé.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLibellé.Location = New System.Drawing.Point(145, 100)
        Me.txtLibellé.Name = "txtLibellé"
        Me.txtLibellé.Size = New System.Drawing.Size(264, 23)
        Me.txtLibellé.TabIndex = 0
        '
        'lblRéférence
        '
        Me.lblRéférence.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRéférence.Location = New System.Drawing.Point(14, 135)
        Me.lblRéférence.Name = "lblRéférence"
        Me.lblRéférence.Size = New System.Drawing.Size(125, 23)
        Me.lblRéférence.TabIndex = 11
        Me.lblRéférence.Text = "Référence :"
        '
        'txtRéférence
        '
        Me.txtRéférence.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRéférence.Location = New System.Drawing.Point(145, 135)
        Me.txtRéférence.Name = "txtRéférence"
        Me.txtRéférence.Size = New System.Drawing.Size(264, 23)
        Me.txtRéférence.TabIndex = 1
        '
        'lblMontant
        '
        Me.lblMontant.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMontant.Location = New System.Drawing.Point(14, 170)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(125, 23)
        Me.lblMontant.TabIndex = 12
        Me.lblMontant.Text = "Montant :"
        '
        'txtMontant
        '
        Me.txtMontant.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMontant.Location = New System.Drawing.Point(145, 170)
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.Size = New System.Drawing.Size(264, 23)
        Me.txtMontant.TabIndex = 2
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
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 210)
        Me.Controls.Add(Me.lblLibellé)
        Me.Controls.Add(Me.txtLibellé)
        Me.Controls.Add(Me.lblRéférence)
        Me.Controls.Add(Me.txtRéférence)
        Me.Controls.Add(Me.lblMontant)
        Me.Controls.Add(Me.txtMontant)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrincipal"
        Me.Text = "   VelveVex"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblApplication As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblLibellé As System.Windows.Forms.Label
    Friend WithEvents txtLibellé As System.Windows.Forms.TextBox
    Friend WithEvents lblRéférence As System.Windows.Forms.Label
    Friend WithEvents txtRéférence As System.Windows.Forms.TextBox
    Friend WithEvents lblMontant As System.Windows.Forms.Label
    Friend WithEvents txtMontant As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
