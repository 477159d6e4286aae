Imports VelveVex

''' <summary>
''' Reaches frmRéférencementDefProv through frmChoixTypeRéférencement for either licence type. It
''' checks the title, the link text and the licence number that each choice shows. It also checks
''' when Next is enabled, and that a wrong code leaves nothing in the registry.
''' </summary>
Public Class RéférencementTests

    Sub New()
        Départ()
    End Sub

    ''' <summary>
    ''' Goes through the choice form as a user would, so TYPE_REFERENCEMENT is set before
    ''' frmRéférencementDefProv opens.
    ''' </summary>
    Private Function Référencement(ByVal définitif As Boolean) As frmRéférencementDefProv
        Dim choix = VelveVex.My.Forms.frmChoixTypeRéférencement
        choix.Show()
        If définitif Then choix.optDéfinitif.Checked = True Else choix.optProvisoire.Checked = True
        choix.btnSuivant.PerformClick()
        Return Ouvert(Of frmRéférencementDefProv)()
    End Function

    <Theory>
    <InlineData(False, "   Référencement provisoire ...", "Passer Demande de Code d'Accès Provisoire")>
    <InlineData(True, "   Référencement définitif ...", "Passer Commande")>
    Sub ChaqueChoix_DonneSonTitreSonLienEtLeNuméroDeLicence(ByVal définitif As Boolean, ByVal titre As String, ByVal lien As String)
        Dim form = Référencement(définitif)
        Assert.Equal(titre, form.Text)
        Assert.Equal(lien, form.linkLabPasserCommande.Text)
        ' The licence number is "AM" followed by this disk's number, the same string frmStart
        ' compares with DrvSer.
        Assert.Equal("AM" & NuméroDeCeDisque(), form.lblNuméroLicence.Text)
    End Sub

    <Fact>
    Sub Référencer_NEstPossibleQueLesCinqCasesRemplies()
        Dim form = Référencement(False)
        Dim cases = {form.txtCode1, form.txtCode2, form.txtCode3, form.txtCode4, form.txtCode5}
        Assert.False(form.btnSuivant.Enabled)
        For Each boite In cases
            Assert.False(form.btnSuivant.Enabled)
            ' Next must stay disabled until every one of the five boxes holds five characters.
            boite.Text = "ZZZZZ"
        Next
        Assert.True(form.btnSuivant.Enabled)
        ' Cutting any one box to four characters disables Next again.
        form.txtCode3.Text = "ZZZZ"
        Assert.False(form.btnSuivant.Enabled)
    End Sub

    <Fact>
    Sub UnCodeFaux_VideLesCasesEtNÉcritRien()
        Dim form = Référencement(True)
        Dim cases = {form.txtCode1, form.txtCode2, form.txtCode3, form.txtCode4, form.txtCode5}
        For Each boite In cases
            boite.Text = "ZZZZZ"
        Next
        ' A wrong code opens a modal message box, and FermerLeMessage closes it so that
        ' PerformClick can return.
        FermerLeMessage(Sub() form.btnSuivant.PerformClick())
        Assert.All(cases, Sub(boite) Assert.Equal("", boite.Text))
        Assert.Null(CléAM())
        ' After the message, the same form is still open for a new attempt.
        Assert.Same(form, Ouvert(Of frmRéférencementDefProv)())
    End Sub

End Class
