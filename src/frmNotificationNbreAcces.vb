''' <summary>
''' Shows a trial-use notice with the remaining access count, which is copied from frmStart when the
''' form loads, and offers two ways out. Choosing to continue later opens frmPrincipal and lowers
''' the count by one. It then looks up the new count's entry in the copied CHIFFRAGE_NBRE_ACCES
''' table, builds a key from that entry's last and first characters, and saves the key in the
''' current user's registry before closing. Choosing to register opens frmRéférencementDefProv and
''' leaves the count untouched.
''' </summary>
Public Class frmNotificationNbreAcces

    Dim NOUVEAU_NBRE_ACCES_EN_LETTRES As String
    Dim NBRE_ACCES_RESTANT_DECHIFFREE As Integer
    ''' <summary>
    ''' Load replaces this with frmStart's array, so its length is whatever that array holds.
    ''' </summary>
    Dim CHIFFRAGE_NBRE_ACCES(49) As String

    Dim KEY_CODE_NBRE_ACCES As String

    Private Sub frmNotificationNbreAcces_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NBRE_ACCES_RESTANT_DECHIFFREE = frmStart.NBRE_ACCES_RESTANT_DECHIFFREE
        CHIFFRAGE_NBRE_ACCES = frmStart.CHIFFRAGE_NBRE_ACCES

        Me.CenterToScreen()

        Me.lblApplication.Text = My.Application.Info.AssemblyName.ToString
        Me.lblApplication.ForeColor = System.Drawing.Color.Brown
        Me.lblVersion.Text = "Version " + My.Application.Info.Version.ToString
        Me.lblVersion.ForeColor = System.Drawing.Color.Blue

        Me.lblBienvenu.ForeColor = System.Drawing.Color.DarkGreen

        Me.lblPrésentation.Text = "La version que vous êtes en train d'utiliser de " + My.Application.Info.AssemblyName.ToString + " est provisoire. Il ne vous reste que " + CStr(NBRE_ACCES_RESTANT_DECHIFFREE) + " accès." + vbCrLf + vbCrLf + "Vous pouvez, toutefois, toujours avoir votre code d'accès définitif et bénéficier de la version complète sans restriction aucune. " + vbCrLf + vbCrLf + "Etes-vous sûr de vouloir passer au Référencement définitif ? "

        ' Because the button is disabled at zero, the click handler only runs with a count of at
        ' least 1, so the decremented index is never negative.
        If NBRE_ACCES_RESTANT_DECHIFFREE > 0 Then
            Me.btnUltérieurement.Enabled = True
        Else
            Me.btnUltérieurement.Enabled = False
        End If

    End Sub

    Private Sub btnUltérieurement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUltérieurement.Click

        frmPrincipal.Show()

        NBRE_ACCES_RESTANT_DECHIFFREE -= 1

        ' The decremented count is the index; with 3 accesses left, entry 2 is stored.
        NOUVEAU_NBRE_ACCES_EN_LETTRES = CHIFFRAGE_NBRE_ACCES(NBRE_ACCES_RESTANT_DECHIFFREE)

        ' Only the entry's last and first characters go into the key, in that order.
        Me.KEY_CODE_NBRE_ACCES = "EZ" + Microsoft.VisualBasic.Right(NOUVEAU_NBRE_ACCES_EN_LETTRES, 1) + "AIB" + Microsoft.VisualBasic.Left(NOUVEAU_NBRE_ACCES_EN_LETTRES, 1) + "DJAN"
        ' CreateSubKey also opens a key that already exists, so each later run overwrites NbrAcc.
        My.Computer.Registry.CurrentUser.CreateSubKey("Current Systems")
        My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).CreateSubKey("AM")
        My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("NbrAcc", KEY_CODE_NBRE_ACCES)
        Me.Close()

    End Sub

    Private Sub btnRéférencer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRéférencer.Click

        frmRéférencementDefProv.Show()
        Me.Close()

    End Sub

End Class
