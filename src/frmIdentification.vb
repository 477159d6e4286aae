''' <summary>
''' Collects the user's name as one wizard step, keeping Next disabled until the name box holds
''' text. Each key typed in the box passes through SAISIE_ALPHANUM first. Cancel reopens frmBienvenu
''' and Next opens frmChoixTypeRéférencement, and each shows the next form before closing this one.
''' </summary>
Public Class frmIdentification

    Private Sub frmIdentification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

        Me.CancelButton = btnAnnuler
        ' Enter and Escape press these buttons, so Enter stays inert while Next is disabled.
        Me.AcceptButton = btnSuivant

        ' Stays disabled until a name is typed.
        btnSuivant.Enabled = False
        lblApplication.Text = My.Application.Info.AssemblyName.ToString
        lblApplication.ForeColor = Color.Brown
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblVersion.ForeColor = Color.Blue
    End Sub

    Private Sub txtNom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNom.TextChanged
        ' Runs on every change, including text set in code, so clearing the box disables Next
        ' again.
        btnSuivant.Enabled = Len(txtNom.Text) > 0
    End Sub

    Private Sub txtNom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNom.KeyPress
        ContrôleDeSaisieAlphanumériqueASCII.SAISIE_ALPHANUM(sender, e, txtNom)
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        frmBienvenu.Show()
        Me.Close()
    End Sub

    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        frmChoixTypeRéférencement.Show()
        Me.Close()
    End Sub

End Class
