''' <summary>
''' Main window: on load it shows the program name and version and stores the current culture's
''' decimal separator in settings. The label and reference boxes filter keys as they are typed and
''' convert their whole text to uppercase ASCII when left. The reference also loses its spaces. The
''' amount box filters keys through SAISIE_DOUBLE and is reformatted when left.
''' </summary>
Public Class frmPrincipal

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

        lblApplication.Text = My.Application.Info.AssemblyName.ToString
        lblApplication.ForeColor = Color.Brown
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblVersion.ForeColor = Color.Blue

        ' SAISIE_DOUBLE writes this separator, and FORMATAGE_MONETAIRE parses with the same culture.
        My.Settings.lblSeparateurDecimal = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    ''' <summary>
    ''' One handler serves both boxes, and the cast hands SAISIE_ALPHANUM whichever box raised the
    ''' key.
    ''' </summary>
    Private Sub txtAlphanum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLibellé.KeyPress, txtRéférence.KeyPress
        ContrôleDeSaisieAlphanumériqueASCII.SAISIE_ALPHANUM(sender, e, CType(sender, TextBox))
    End Sub

    Private Sub txtLibellé_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLibellé.Leave
        ' Spaces survive here, so "Château d'Eau" becomes "CHATEAU DEAU".
        txtLibellé.Text = ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII(txtLibellé.Text)
    End Sub

    Private Sub txtRéférence_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRéférence.Leave
        ' Unlike the label, spaces and punctuation go too, so "Réf. 12-b (à)" becomes "REF12BA".
        txtRéférence.Text = ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(txtRéférence.Text)
    End Sub

    Private Sub txtMontant_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMontant.KeyPress
        Controle_saisie_CDBL.SAISIE_DOUBLE(sender, e, txtMontant)
    End Sub

    Private Sub txtMontant_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMontant.Leave
        ' The 2 is the number of decimals, so under fr-FR "12,5" becomes "12,50" and a lone ","
        ' becomes "0,00".
        Controle_saisie_CDBL.FORMATAGE_MONETAIRE(txtMontant, 2)
    End Sub

End Class
