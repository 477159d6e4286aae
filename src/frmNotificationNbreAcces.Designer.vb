<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotificationNbreAcces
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotificationNbreAcces))
        Me.lblApplication = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnUltérieurement = New System.Windows.Forms.Button()
        Me.btnRéférencer = New System.Windows.Forms.Button()
        Me.lblBienvenu = New System.Windows.Forms.Label()
        Me.lblPrésentation = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblApplication
        '
        Me.lblApplication.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplication.Location = New System.Drawing.Point(7, 12)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.Size = New System.Drawing.Size(313, 29)
        Me.lblApplication.TabIndex = 27
        Me.lblApplication.Text = "Quanelor Rapprochement"
        Me.lblApplication.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(7, 41)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(313, 29)
        Me.lblVersion.TabIndex = 28
        Me.lblVersion.Text = "Version 1.0.0"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(326, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(78, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'btnUltérieurement
        '
        Me.btnUltérieurement.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUltérieurement.Location = New System.Drawing.Point(148, 310)
        Me.btnUltérieurement.Name = "btnUltérieurement"
        Me.btnUltérieurement.Size = New System.Drawing.Size(125, 28)
        Me.btnUltérieurement.TabIndex = 30
        Me.btnUltérieurement.Text = "&Ultérieurement"
        Me.btnUltérieurement.UseVisualStyleBackColor = True
        '
        'btnRéférencer
        '
        Me.btnRéférencer.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRéférencer.Location = New System.Drawing.Point(279, 310)
        Me.btnRéférencer.Name = "btnRéférencer"
        Me.btnRéférencer.Size = New System.Drawing.Size(125, 28)
        Me.btnRéférencer.TabIndex = 29
        Me.btnRéférencer.Text = "&Référencement"
        Me.btnRéférencer.UseVisualStyleBackColor = True
        '
        'lblBienvenu
        '
        Me.lblBienvenu.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBienvenu.Location = New System.Drawing.Point(12, 91)
        Me.lblBienvenu.Name = "lblBienvenu"
        Me.lblBienvenu.Size = New System.Drawing.Size(167, 29)
        Me.lblBienvenu.TabIndex = 31
        Me.lblBienvenu.Text = "Bienvenu !"
        '
        'lblPrésentation
        '
        Me.lblPrésentation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrésentation.Location = New System.Drawing.Point(14, 132)
        Me.lblPrésentation.Name = "lblPrésentation"
        Me.lblPrésentation.Size = New System.Drawing.Size(365, 164)
        Me.lblPrésentation.TabIndex = 32
        Me.lblPrésentation.Text = resources.GetString("lblPrésentation.Text")
        '
        'frmNotificationNbreAcces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 350)
        Me.Controls.Add(Me.lblPrésentation)
        Me.Controls.Add(Me.lblBienvenu)
        Me.Controls.Add(Me.btnUltérieurement)
        Me.Controls.Add(Me.btnRéférencer)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNotificationNbreAcces"
        Me.Text = "   Notification de version provisoire ..."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblApplication As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnUltérieurement As System.Windows.Forms.Button
    Friend WithEvents btnRéférencer As System.Windows.Forms.Button
    Friend WithEvents lblBienvenu As System.Windows.Forms.Label
    Friend WithEvents lblPrésentation As System.Windows.Forms.Label
End Class
