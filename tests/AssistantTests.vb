Imports VelveVex

''' <summary>
''' Walks the registration wizard through its buttons and checks which form is open after each
''' click. It also checks how Next is enabled on each step and what Cancel does.
''' </summary>
Public Class AssistantTests

    Sub New()
        Départ()
    End Sub

    <Fact>
    Sub LAssistant_MèneDuBienvenuAuRéférencementDéfinitif()
        VelveVex.My.Forms.frmBienvenu.Show()
        Ouvert(Of frmBienvenu)().btnSuivant.PerformClick()
        ' Each click closes its own form, so the old step must be gone before the next one is
        ' looked up.
        Assert.Null(Ouvert(Of frmBienvenu)())

        Dim identification = Ouvert(Of frmIdentification)()
        Assert.False(identification.btnSuivant.Enabled)
        ' Accented letters are typed as plain capitals, so "é" and "ë" both come out as "E".
        Taper(identification.txtNom, "é")
        Assert.Equal("E", identification.txtNom.Text)
        Taper(identification.txtNom, "ë")
        Assert.Equal("EE", identification.txtNom.Text)
        Assert.True(identification.btnSuivant.Enabled)
        ' Setting Text directly still raises TextChanged, which disables Next again.
        identification.txtNom.Text = ""
        Assert.False(identification.btnSuivant.Enabled)
        Taper(identification.txtNom, "Jean")
        identification.btnSuivant.PerformClick()
        Assert.Null(Ouvert(Of frmIdentification)())

        Dim choix = Ouvert(Of frmChoixTypeRéférencement)()
        Assert.False(choix.btnSuivant.Enabled)
        choix.optDéfinitif.Checked = True
        Assert.True(choix.btnSuivant.Enabled)
        choix.btnSuivant.PerformClick()
        Assert.Equal("DEFINITIF", choix.TYPE_REFERENCEMENT)
        Assert.Null(Ouvert(Of frmChoixTypeRéférencement)())
        Assert.Equal("   Référencement définitif ...", Ouvert(Of frmRéférencementDefProv)().Text)
    End Sub

    <Fact>
    Sub Précédent_RevientDUneÉtape()
        ' Starts one step in, so Cancel must chain back through frmIdentification to frmBienvenu.
        VelveVex.My.Forms.frmChoixTypeRéférencement.Show()
        Ouvert(Of frmChoixTypeRéférencement)().btnAnnuler.PerformClick()
        Assert.Null(Ouvert(Of frmChoixTypeRéférencement)())

        Ouvert(Of frmIdentification)().btnAnnuler.PerformClick()
        Assert.Null(Ouvert(Of frmIdentification)())
        Assert.NotNull(Ouvert(Of frmBienvenu)())
    End Sub

End Class
