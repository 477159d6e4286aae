Public Class frmStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses left on a provisional licence, read back from NbrAcc; frmNotificationNbreAcces reads it.
    ''' </summary>
    Public NBRE_ACCES_RESTANT_DECHIFFREE As Integer

    ''' <summary>
    ''' The index of an entry is a number of uses left; NbrAcc holds its last and first letters.
    ''' </summary>
    Public CHIFFRAGE_NBRE_ACCES() As String = {"KEM", "UBC", "RDL", "SBQ", "GBC", "NNC", "HCR", "NBS", "DHU", "USB", _
                                               "SSM", "BHB", "REJ", "NER", "DSJ", "RVF", "DSS", "UGL", "DRW", "CSB", _
                                               "TGP", "VRN", "YKO", "SOL", "JHZ", "FWY", "HCS", "JQP", "KXO", "JTC", _
                                               "GLT", "DQN", "FYK", "EPN", "BVC", "YRS", "ZKK", "WLT", "PSZ", "OCC", _
                                               "IPW", "VCB", "XWJ", "USV", "OJW", "MVL", "AOL", "FTD", "PBG", "YJE"}

    ''' <summary>
    ''' Opens the welcome wizard, the main window or the provisional-licence notice as the licence
    ''' written by frmRéférencementDefProv allows, then closes; the next form keeps the program running.
    ''' </summary>
    Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim CODE As Double = Math.Abs(NumSerieDisqueDur.RecupIdHdd(Strings.Left(Environment.GetCommandLineArgs(0), 3)))
        Dim CLE As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems\AM")
        Dim NBRE_ACCES_EN_LETTRES As String
        Dim i As Integer

        If CLE Is Nothing OrElse CStr(CLE.GetValue("DrvSer")) <> CODE.ToString Then
            frmBienvenu.Show()
        ElseIf CStr(CLE.GetValue("RefTyp")) = "DF" Then
            frmPrincipal.Show()
        ElseIf CStr(CLE.GetValue("RefTyp")) = "PR" Then
            NBRE_ACCES_EN_LETTRES = CStr(CLE.GetValue("NbrAcc"))
            For i = 0 To 49
                If Strings.Right(CHIFFRAGE_NBRE_ACCES(i), 1) = Mid(NBRE_ACCES_EN_LETTRES, 3, 1) And Strings.Left(CHIFFRAGE_NBRE_ACCES(i), 1) = Mid(NBRE_ACCES_EN_LETTRES, 7, 1) Then
                    NBRE_ACCES_RESTANT_DECHIFFREE = i
                End If
            Next
            frmNotificationNbreAcces.Show()
        End If

        Me.Close()

    End Sub

End Class
