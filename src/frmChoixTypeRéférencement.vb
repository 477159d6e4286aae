''' <summary>
''' Lets the user choose between free provisional referencing with limited access and paid
''' definitive referencing, then passes that choice on. On load the window centres itself, maps
''' Escape to Cancel and Enter to Next, and fills the option and link texts with the assembly name
''' and version. Next starts disabled, and each option's CheckedChanged handler enables it once
''' either option is checked; nothing disables it again. Next records "DEFINITIF" when the
''' definitive option is checked and "PROVISOIRE" in every other case in the public
''' TYPE_REFERENCEMENT field. It then opens the referencing form and closes this one. Cancel returns
''' to the identification form instead. The link marks itself visited and opens a pricing web page
''' through the system's default handler, and any failure there is caught and reported in a message
''' box.
''' </summary>
Public Class frmChoixTypeRéférencement

  Public TYPE_REFERENCEMENT As String

    Private Sub frmChoixTypeRéférencement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

        Me.CancelButton = btnAnnuler
        Me.AcceptButton = btnSuivant

        btnSuivant.Enabled = False
        lblApplication.Text = My.Application.Info.AssemblyName.ToString
        lblApplication.ForeColor = Color.Brown
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblVersion.ForeColor = Color.Blue

        optProvisoire.Text = "Pour pouvoir tester les fonctionnalités de " & My.Application.Info.AssemblyName.ToString & ", pour un nombre limité d'accès, vous devriez formuler une DEMANDE DE CODE D'ACCES PROVISOIRE auprès de l'équipe de QUANELOR CONSULT (Service gratuit)"
        optDéfinitif.Text = "Pour pouvoir bénéficier de l'intégralité des fonctionnalités de " & My.Application.Info.AssemblyName.ToString & ", sans aucune limitation ni restriction, vous devriez formuler un BON de COMMANDE auprès de l'équipe de QUANELOR CONSULT afin d'obtenir votre CODE D'ACCES DEFINITIF (Service payant)"
        LinkLabel1.Text = "Pour consulter le tarif de " & My.Application.Info.AssemblyName.ToString & " suivez le lien suivant."
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            'Mark the link as visited (changes the visited color)
            LinkLabel1.LinkVisited = True

            'Open the web site
            Process.Start("http://www.editeur-logiciel.example/")
        Catch
            'If the link can't be opened...
            MsgBox("Impossible d'ouvrir le lien.")
        End Try
    End Sub

    Private Sub optProvisoire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optProvisoire.CheckedChanged
        If optProvisoire.Checked Or optDéfinitif.Checked Then btnSuivant.Enabled = True
    End Sub

    Private Sub optDéfinitif_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDéfinitif.CheckedChanged
        If optProvisoire.Checked Or optDéfinitif.Checked Then btnSuivant.Enabled = True
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        frmIdentification.Show()
        Me.Close()
    End Sub

    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        If optDéfinitif.Checked Then
            TYPE_REFERENCEMENT = "DEFINITIF"
        Else
            TYPE_REFERENCEMENT = "PROVISOIRE"
        End If

        frmRéférencementDefProv.Show()
        Me.Close()
    End Sub

End Class
