<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBienvenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBienvenu))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblApplication = New System.Windows.Forms.Label
        Me.lblPrésentation = New System.Windows.Forms.Label
        Me.lblBienvenu = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.btnSuivant = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(372, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(78, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'lblApplication
        '
        Me.lblApplication.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplication.Location = New System.Drawing.Point(35, 15)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.Size = New System.Drawing.Size(331, 29)
        Me.lblApplication.TabIndex = 3
        Me.lblApplication.Text = "Quanelor Rapprochement"
        Me.lblApplication.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPrésentation
        '
        Me.lblPrésentation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrésentation.Location = New System.Drawing.Point(19, 134)
        Me.lblPrésentation.Name = "lblPrésentation"
        Me.lblPrésentation.Size = New System.Drawing.Size(431, 262)
        Me.lblPrésentation.TabIndex = 5
        Me.lblPrésentation.Text = resources.GetString("lblPrésentation.Text")
        '
        'lblBienvenu
        '
        Me.lblBienvenu.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBienvenu.Location = New System.Drawing.Point(18, 95)
        Me.lblBienvenu.Name = "lblBienvenu"
        Me.lblBienvenu.Size = New System.Drawing.Size(167, 29)
        Me.lblBienvenu.TabIndex = 4
        Me.lblBienvenu.Text = "Bienvenu !"
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(40, 44)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(326, 29)
        Me.lblVersion.TabIndex = 6
        Me.lblVersion.Text = "Version 1.0.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSuivant
        '
        Me.btnSuivant.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuivant.Location = New System.Drawing.Point(325, 399)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(125, 28)
        Me.btnSuivant.TabIndex = 7
        Me.btnSuivant.Text = "&Suivant"
        Me.btnSuivant.UseVisualStyleBackColor = True
        '
        'frmBienvenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 439)
        Me.Controls.Add(Me.btnSuivant)
        Me.Controls.Add(Me.lblBienvenu)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblPrésentation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBienvenu"
        Me.Text = "   Bienvenu ..."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblApplication As System.Windows.Forms.Label
    Friend WithEvents lblPrésentation As System.Windows.Forms.Label
    Friend WithEvents lblBienvenu As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents btnSuivant As System.Windows.Forms.Button
End Class
