Imports System.Globalization
Imports System.Threading
Imports VelveVex

''' <summary>
''' Types into the main window's boxes key by key, then leaves each box and checks what text is
''' left. It covers the label and reference conversions and the amount box's separator handling and
''' two-decimal format.
''' </summary>
Public Class PrincipalTests

    Sub New()
        Départ()
    End Sub

    <Fact>
    Sub LibelléEtRéférence_SontConvertisEnQuittantLaCase()
        VelveVex.My.Forms.frmPrincipal.Show()
        Dim form = Ouvert(Of frmPrincipal)()
        Taper(form.txtLibellé, "Château d'Eau")
        Quitter(form.txtLibellé)
        Assert.Equal("CHATEAU DEAU", form.txtLibellé.Text)

        Taper(form.txtRéférence, "Réf. 12-b (à)")
        Quitter(form.txtRéférence)
        Assert.Equal("REF12BA", form.txtRéférence.Text)
    End Sub

    <Fact>
    Sub Montant_NAccepteQuUnSéparateurEtSAfficheAvecDeuxDécimales()
        Dim culture = Thread.CurrentThread.CurrentCulture
        ' The culture is set before the form is shown, because its Load stores the separator that
        ' SAISIE_DOUBLE writes.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Try
            VelveVex.My.Forms.frmPrincipal.Show()
            Dim montant = Ouvert(Of frmPrincipal)().txtMontant
            Taper(montant, "1a2")
            Assert.Equal("12", montant.Text)
            ' A "." key is rewritten to the culture's separator, here ",".
            Taper(montant, ".")
            Assert.Equal("12,", montant.Text)
            ' A second separator is refused, and so is the "." after it.
            Taper(montant, ",5.")
            Assert.Equal("12,5", montant.Text)
            Quitter(montant)
            ' The check compares the trimmed text.
            Assert.Equal("12,50", montant.Text.Trim())

            montant.Text = ""
            Taper(montant, ",")
            Quitter(montant)
            Assert.Equal("0,00", montant.Text.Trim())
        Finally
            ' Restores the culture so later tests run under their own.
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
