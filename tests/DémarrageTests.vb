Imports VelveVex

''' <summary>
''' Checks which form frmStart opens for each licence state it can find in the registry. It writes
''' that state under Current Systems\AM before each start. It also checks that the
''' provisional-licence notice counts down the uses left.
''' </summary>
Public Class DémarrageTests

    Sub New()
        Départ()
    End Sub

    ''' <summary>
    ''' Writes the values frmStart reads, adding NbrAcc only for provisional licences.
    ''' </summary>
    Private Sub Enregistrer(ByVal drvSer As String, ByVal refTyp As String, Optional ByVal nbrAcc As String = Nothing)
        Dim clé = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Current Systems\AM")
        clé.SetValue("DrvSer", drvSer)
        clé.SetValue("RefTyp", refTyp)
        If nbrAcc IsNot Nothing Then clé.SetValue("NbrAcc", nbrAcc)
        clé.Close()
    End Sub

    ''' <summary>
    ''' NbrAcc as frmNotificationNbreAcces writes it for n uses left.
    ''' </summary>
    Private Function NbrAccDe(ByVal n As Integer) As String
        Dim entrée = VelveVex.My.Forms.frmStart.CHIFFRAGE_NBRE_ACCES(n)
        ' frmStart reads only positions 3 and 7, which here hold the entry's last and first
        ' letters. The other letters are filler.
        Return "EZ" & Strings.Right(entrée, 1) & "AIB" & Strings.Left(entrée, 1) & "DJAN"
    End Function

    Private Sub Démarrer()
        ' Show runs Load, which closes frmStart, so after this only the form it chose is open.
        VelveVex.My.Forms.frmStart.Show()
        Assert.Null(Ouvert(Of frmStart)())
    End Sub

    <Fact>
    Sub SansLicence_OuvreLAssistantDeBienvenue()
        Démarrer()
        Assert.NotNull(Ouvert(Of frmBienvenu)())
        Assert.Null(Ouvert(Of frmPrincipal)())
    End Sub

    <Fact>
    Sub LicenceDUnAutreDisque_OuvreLAssistantDeBienvenue()
        ' The trailing "1" makes DrvSer differ from this disk's number, so the licence counts as
        ' missing.
        Enregistrer(NuméroDeCeDisque() & "1", "DF")
        Démarrer()
        Assert.NotNull(Ouvert(Of frmBienvenu)())
        Assert.Null(Ouvert(Of frmPrincipal)())
    End Sub

    <Fact>
    Sub LicenceDéfinitive_OuvreLaFenêtrePrincipale()
        Enregistrer(NuméroDeCeDisque(), "DF")
        Démarrer()
        Assert.NotNull(Ouvert(Of frmPrincipal)())
        Assert.Null(Ouvert(Of frmBienvenu)())
    End Sub

    <Fact>
    Sub LicenceProvisoire_CompteLesAccèsRestants()
        ' What a provisional registration writes: 30 uses.
        Enregistrer(NuméroDeCeDisque(), "PR", "EZTAIBGDJAN")
        Démarrer()
        Dim notification = Ouvert(Of frmNotificationNbreAcces)()
        Assert.Contains("Il ne vous reste que 30 accès.", notification.lblPrésentation.Text)

        ' Choosing "later" uses up one access, so the stored NbrAcc must now encode 29 and the
        ' main window opens.
        notification.btnUltérieurement.PerformClick()
        Assert.NotNull(Ouvert(Of frmPrincipal)())
        Assert.Null(Ouvert(Of frmNotificationNbreAcces)())
        Assert.Equal(NbrAccDe(29), CléAM().GetValue("NbrAcc"))

        ' Clears the registry and the open forms, then starts from the 29 encoding to check that
        ' it reads back as 29.
        Départ()
        Enregistrer(NuméroDeCeDisque(), "PR", NbrAccDe(29))
        Démarrer()
        Assert.Contains("Il ne vous reste que 29 accès.", Ouvert(Of frmNotificationNbreAcces)().lblPrésentation.Text)
    End Sub

    <Fact>
    Sub LicenceProvisoireÉpuisée_InterditUltérieurement()
        ' With no uses left, the "later" button is disabled and only referencing remains.
        Enregistrer(NuméroDeCeDisque(), "PR", NbrAccDe(0))
        Démarrer()
        Dim notification = Ouvert(Of frmNotificationNbreAcces)()
        Assert.Contains("Il ne vous reste que 0 accès.", notification.lblPrésentation.Text)
        Assert.False(notification.btnUltérieurement.Enabled)
    End Sub

    <Fact>
    Sub Référencement_OuvreLeRéférencementDéfinitif()
        Enregistrer(NuméroDeCeDisque(), "PR", NbrAccDe(5))
        Démarrer()
        Ouvert(Of frmNotificationNbreAcces)().btnRéférencer.PerformClick()
        Assert.Null(Ouvert(Of frmNotificationNbreAcces)())
        Assert.Equal("   Référencement définitif ...", Ouvert(Of frmRéférencementDefProv)().Text)
    End Sub

End Class
