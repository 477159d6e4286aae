Imports System.Reflection

''' <summary>
''' Drives the program's forms as a user does, through their own event handlers.
''' </summary>
Friend Module Aide

    ''' <summary>
    ''' Closes every open form and removes HKEY_CURRENT_USER\Current Systems (under the test HOME).
    ''' </summary>
    Sub Départ()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Current Systems", False)
    End Sub

    ''' <summary>
    ''' Mono leaves a form that closed itself in its Load in OpenForms, disposed.
    ''' </summary>
    Function Ouvert(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) Not f.IsDisposed)
    End Function

    Function CléAM() As Microsoft.Win32.RegistryKey
        Return Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Current Systems\AM")
    End Function

    ''' <summary>
    ''' This disk's licence number, as frmRéférencementDefProv writes it to DrvSer.
    ''' </summary>
    Function NuméroDeCeDisque() As String
        Return CDbl(Math.Abs(VelveVex.NumSerieDisqueDur.RecupIdHdd(Strings.Left(Environment.GetCommandLineArgs(0), 3)))).ToString
    End Function

    ''' <summary>
    ''' Each key goes through KeyPress; a key the handlers leave unhandled is inserted as the box does.
    ''' </summary>
    Sub Taper(ByVal boite As TextBox, ByVal texte As String)
        For Each c As Char In texte
            Dim e As New KeyPressEventArgs(c)
            Déclencher(boite, "OnKeyPress", e)
            If Not e.Handled Then boite.SelectedText = c
        Next
    End Sub

    Sub Quitter(ByVal boite As TextBox)
        Déclencher(boite, "OnLeave", EventArgs.Empty)
    End Sub

    Private Sub Déclencher(ByVal boite As Control, ByVal méthode As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(méthode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(boite, New Object() {e})
    End Sub

    ''' <summary>
    ''' Runs the action and closes the message box it opens.
    ''' </summary>
    Sub FermerLeMessage(ByVal action As Action)
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick, Sub()
                                       Dim boite = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                       If boite IsNot Nothing Then
                                           minuterie.Stop()
                                           boite.Close()
                                       End If
                                   End Sub
        minuterie.Start()
        action()
        minuterie.Dispose()
    End Sub

End Module
