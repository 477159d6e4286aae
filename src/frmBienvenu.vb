''' <summary>
''' Welcome window shown before the identification step. On load it centres itself, colours its
''' labels and fills them with the assembly's name and version. It also writes a multi-line
''' introduction that lists the steps ahead: identifying, choosing a provisional or definitive
''' referencing type, placing an order or a free request, and referencing the application. The
''' introduction repeats the assembly name in two places. Clicking Next opens the identification
''' form's default instance and then closes this window, so only one step of the sequence stays on
''' screen.
''' </summary>
Public Class frmBienvenu

    ''' <summary>
    ''' The texts below replace the designer's placeholders, so the name and version shown always
    ''' come from the assembly info.
    ''' </summary>
    Private Sub frmBienvenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToScreen()

        lblApplication.Text = My.Application.Info.AssemblyName.ToString
        lblApplication.ForeColor = Color.Brown
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblVersion.ForeColor = Color.Blue
        lblBienvenu.ForeColor = Color.DarkGreen

        lblPrésentation.Text = "Vous êtes sur le point de lancer " & My.Application.Info.AssemblyName.ToString & " pour la première fois ..." & vbCrLf & _
                                vbCrLf & _
                                "Nous vous guiderons, dans ce qui suit, à travers le processus de Référencement provisoire / définitif du logiciel " & My.Application.Info.AssemblyName.ToString & vbCrLf & _
                                vbCrLf & _
                                "Vous serez invités à : " & vbCrLf & _
                                vbCrLf & _
                                "   - Vous identifier," & vbCrLf & _
                                "   - Choisir un type de référencement (provisoire / définitif)" & vbCrLf & _
                                "   - Passation du Bon de Commande (Référencement définitif payant) ou de la Demande d'autorisation provisoire d'utilisation (Gratuit)," & vbCrLf & _
                                "   - Référencement de votre application."
    End Sub

    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        frmIdentification.Show()
        Me.Close()
    End Sub
End Class
