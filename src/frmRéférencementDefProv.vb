Imports Microsoft.Win32
Public Class frmRéférencementDefProv

    ''' <summary>
    ''' The five five-character parts of the expected provisional code. Load fills them and
    ''' btnSuivant_Click compares them against txtCode1 to txtCode5, so Load must run before any
    ''' check.
    ''' </summary>
    Private CODE_PROV1, CODE_PROV2, CODE_PROV3, CODE_PROV4, CODE_PROV5 As String
    ''' <summary>
    ''' The five parts of the expected definitive code. They are filled only when TYPE is not
    ''' "PROVISOIRE"; in the provisional case they stay Nothing and are never compared.
    ''' </summary>
    Private CODE_DEF1, CODE_DEF2, CODE_DEF3, CODE_DEF4, CODE_DEF5 As String
    ''' <summary>
    ''' Copied once from frmChoixTypeRéférencement in Load. Both Load and btnSuivant_Click branch on
    ''' it, so the code that is computed and the code that is checked always belong to the same
    ''' mode.
    ''' </summary>
    Private TYPE As String
    ''' <summary>
    ''' A non-negative number from NumSerieDisqueDur.RecupIdHdd. It seeds both code computations, is
    ''' shown as the licence number and is stored as DrvSer.
    ''' </summary>
    Private CODE As Double

    Private Sub frmRéférencementDefProv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' GetCommandLineArgs(0) is the path of the running program, so this takes its first three
        ' characters, for example "C:\" from "C:\Prog\app.exe". That value is passed to
        ' RecupIdHdd.
        Dim LETTRES_LECTEUR As String = Strings.Left(Environment.GetCommandLineArgs(0), 3)

        ' Only the exact string "PROVISOIRE" selects the provisional branch. Any other value,
        ' Nothing included, falls through to the definitive branch here and in btnSuivant_Click.
        TYPE = frmChoixTypeRéférencement.TYPE_REFERENCEMENT

        If TYPE = "PROVISOIRE" Then

            Dim N11, N22, N33, N44, N55 As Double
            Dim NP As Double
            Dim i As Integer
            Dim Str1, Str2, Str3, Str4, Str5, Str6, ChaineFinale As String

            Me.Text = "   Référencement provisoire ..."
            lblConsigne.Text = "Si vous disposez déjà du CODE D'ACCES PROVISOIRE correspondant au Numéro de Licence ci-dessus de votre logiciel " + My.Application.Info.AssemblyName.ToString + ", veuillez le saisir aux cases correspondantes." & vbCrLf & vbCrLf & "Sinon, veuillez le demander par fax ou par e-mail en suivant le lien suivant : "
            linkLabPasserCommande.Text = "Passer Demande de Code d'Accès Provisoire"

            ' Math.Abs keeps every Mod residue below non-negative. It also keeps the displayed
            ' "AM" licence number free of a minus sign.
            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(LETTRES_LECTEUR))

            ' Each residue lies between 0 and its modulus minus one. For CODE = 1 the five
            ' residues are 2, 20, 12, 59 and 1, which makes NP = 28320. Any zero residue makes NP
            ' zero, but the offsets below still give six distinct sums.
            N11 = (59 * CODE) Mod 19
            N22 = (59 * CODE) Mod 39
            N33 = (59 * CODE) Mod 47
            N44 = (59 * CODE) Mod 91
            N55 = (59 * CODE) Mod 29

            NP = N11 * N22 * N33 * N44 * N55

            ' Each call converts NP plus a different fixed offset, and the six results are joined
            ' in order. The provisional and definitive branches differ only in these offsets and
            ' in how the result is sliced.
            Str1 = ConvertirDécimal.conv_dec_hex(NP + 47)
            Str2 = ConvertirDécimal.conv_dec_hex(NP + 141)
            Str3 = ConvertirDécimal.conv_dec_hex(NP + 235)
            Str4 = ConvertirDécimal.conv_dec_hex(NP + 329)
            Str5 = ConvertirDécimal.conv_dec_hex(NP + 517)
            Str6 = ConvertirDécimal.conv_dec_hex(NP + 611)

            ChaineFinale = Str1 & Str2 & Str3 & Str4 & Str5 & Str6

            For i = 1 To Len(ChaineFinale)
            Next

            ' The prefix has 27 characters, so the string always has at least 25 characters before
            ' Right takes 25. Short converted strings are padded from the left by prefix
            ' characters.
            ChaineFinale = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" & ChaineFinale

            ChaineFinale = Strings.Right(ChaineFinale, 25)

            ' Each part takes five characters at a fixed position within the 25. For example,
            ' Right(s, 19) keeps characters 7 to 25, and Left(.., 5) then gives characters 7 to
            ' 11.
            CODE_PROV1 = Strings.Left(Strings.Right(ChaineFinale, 19), 5)
            CODE_PROV2 = Strings.Left(Strings.Right(ChaineFinale, 25), 5)
            CODE_PROV3 = Strings.Left(Strings.Right(ChaineFinale, 14), 5)
            CODE_PROV4 = Strings.Left(Strings.Right(ChaineFinale, 9), 5)
            CODE_PROV5 = Strings.Left(Strings.Right(ChaineFinale, 5), 5)

        Else

            Dim N1, N2, N3, N4, N5 As Double
            Dim NP As Double
            Dim i As Integer
            Dim Str1, Str2, Str3, Str4, Str5, Str6, ChaineFinale As String

            Me.Text = "   Référencement définitif ..."
            lblConsigne.Text = "Si vous disposez déjà du CODE D'ACCES DEFINITIF correspondant au Numéro de Licence ci-dessus de votre logiciel " + My.Application.Info.AssemblyName.ToString + ", veuillez le saisir aux cases correspondantes." & vbCrLf & vbCrLf & "Sinon, veuillez passer commande par fax ou par e-mail en suivant le lien suivant : "
            linkLabPasserCommande.Text = "Passer Commande"

            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(LETTRES_LECTEUR))

            N1 = (59 * CODE) Mod 19
            N2 = (59 * CODE) Mod 39
            N3 = (59 * CODE) Mod 47
            N4 = (59 * CODE) Mod 91
            N5 = (59 * CODE) Mod 29

            NP = N1 * N2 * N3 * N4 * N5

            Str1 = ConvertirDécimal.conv_dec_hex(NP + 91)
            Str2 = ConvertirDécimal.conv_dec_hex(NP + 201)
            Str3 = ConvertirDécimal.conv_dec_hex(NP + 415)
            Str4 = ConvertirDécimal.conv_dec_hex(NP + 203)
            Str5 = ConvertirDécimal.conv_dec_hex(NP + 209)
            Str6 = ConvertirDécimal.conv_dec_hex(NP + 481)

            ChaineFinale = Str1 & Str2 & Str3 & Str4 & Str5 & Str6

            For i = 1 To Len(ChaineFinale)
            Next

            ChaineFinale = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" & ChaineFinale

            ChaineFinale = Strings.Right(ChaineFinale, 25)

            ' These slices divide the 25 characters in order: DEF4 is characters 1 to 5, DEF5 is 6
            ' to 10, DEF2 is 11 to 15, DEF3 is 16 to 20 and DEF1 is 21 to 25.
            CODE_DEF1 = Strings.Left(Strings.Right(ChaineFinale, 5), 5)
            CODE_DEF2 = Strings.Left(Strings.Right(ChaineFinale, 15), 5)
            CODE_DEF3 = Strings.Left(Strings.Right(ChaineFinale, 10), 5)
            CODE_DEF4 = Strings.Left(Strings.Right(ChaineFinale, 25), 5)
            CODE_DEF5 = Strings.Left(Strings.Right(ChaineFinale, 20), 5)

        End If

        ' Enter triggers btnSuivant and Escape triggers btnAnnuler. btnSuivant starts disabled and
        ' is enabled only by the TextChanged handlers once every box is full.
        CenterToScreen()
        Me.CancelButton = btnAnnuler
        Me.AcceptButton = btnSuivant
        btnSuivant.Enabled = False

        lblApplication.Text = My.Application.Info.AssemblyName.ToString
        lblApplication.ForeColor = System.Drawing.Color.Brown
        lblVersion.Text = "Version " + My.Application.Info.Version.ToString
        lblVersion.ForeColor = System.Drawing.Color.Blue

        ' CODE is a Double, so it is shown in its default string form after the "AM" prefix.
        lblNuméroLicence.Text = "AM" & CODE
        lblNuméroLicence.ForeColor = Color.DarkGreen

    End Sub

    ''' <summary>
    ''' The branch is chosen by comparing the link text with the exact strings set in Load, so
    ''' changing either text in Load means changing it here too. Text matching neither string opens
    ''' nothing. Any exception from Process.Start is reported by a message box instead of being
    ''' thrown.
    ''' </summary>
    Private Sub linkLabPasserCommande_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLabPasserCommande.LinkClicked

        If linkLabPasserCommande.Text = "Passer Demande de Code d'Accès Provisoire" Then
            Try
                linkLabPasserCommande.LinkVisited = True
                System.Diagnostics.Process.Start("http://www.quanelor.example/")
            Catch
                MsgBox("Impossible d'ouvrir le lien.")
            End Try
        End If

        If linkLabPasserCommande.Text = "Passer Commande" Then
            Try
                linkLabPasserCommande.LinkVisited = True
                System.Diagnostics.Process.Start("http://www.quanelor.example/")
            Catch
                MsgBox("Impossible d'ouvrir le lien.")
            End Try
        End If

    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each of the five TextChanged handlers re-checks that all boxes are filled to their
    ''' MaxLength. Deleting a character from any box therefore disables btnSuivant again. A full box
    ''' then moves focus to the next one, so the user can type the code without pressing Tab.
    ''' </summary>
    Private Sub txtCode1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode1.TextChanged

        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And _
        Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And _
        Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnSuivant.Enabled = True
        Else
            btnSuivant.Enabled = False
        End If

        If Len(txtCode1.Text) = txtCode1.MaxLength Then
            txtCode2.Focus()
        End If

    End Sub

    Private Sub txtCode2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode2.TextChanged

        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And _
        Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And _
        Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnSuivant.Enabled = True
        Else
            btnSuivant.Enabled = False
        End If

        If Len(txtCode2.Text) = txtCode2.MaxLength Then
            txtCode3.Focus()
        End If

    End Sub

    Private Sub txtCode3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode3.TextChanged

        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And _
             Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And _
             Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnSuivant.Enabled = True
        Else
            btnSuivant.Enabled = False
        End If

        If Len(txtCode3.Text) = txtCode3.MaxLength Then
            txtCode4.Focus()
        End If

    End Sub

    Private Sub txtCode4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode4.TextChanged

        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And _
             Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And _
             Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnSuivant.Enabled = True
        Else
            btnSuivant.Enabled = False
        End If

        If Len(txtCode4.Text) = txtCode4.MaxLength Then
            txtCode5.Focus()
        End If

    End Sub


    Private Sub txtCode5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode5.TextChanged

        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And _
             Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And _
             Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnSuivant.Enabled = True
        Else
            btnSuivant.Enabled = False
        End If

        If Len(txtCode5.Text) = txtCode5.MaxLength Then
            ' The last box hands focus to btnSuivant. That button is already enabled at this point
            ' only if the other four boxes are full too.
            btnSuivant.Focus()
        End If

    End Sub


    ''' <summary>
    ''' The entered code is accepted only if all five boxes equal their expected parts, using plain
    ''' string equality. A match writes the registration, opens frmPrincipal and closes this form. A
    ''' mismatch clears the boxes and asks the user to check the code.
    ''' </summary>
    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click

        If TYPE = "PROVISOIRE" Then

            If txtCode1.Text = CODE_PROV1 And txtCode2.Text = CODE_PROV2 And txtCode3.Text = CODE_PROV3 And txtCode4.Text = CODE_PROV4 And txtCode5.Text = CODE_PROV5 Then

                ' CreateSubKey opens "Current Systems" if it already exists. Each following line
                ' reopens the keys writable by path and overwrites any earlier values. RefTyp
                ' records the mode as "PR", and RefCod holds the 25 characters exactly as typed.
                My.Computer.Registry.CurrentUser.CreateSubKey("Current Systems")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).CreateSubKey("AM")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("DrvSer", CODE.ToString)
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("RefTyp", "PR")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("RefCod", txtCode1.Text + txtCode2.Text + txtCode3.Text + txtCode4.Text + txtCode5.Text)
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("NbrAcc", "EZTAIBGDJAN")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("DayYet", "000")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("MulFir", "RJHTP")
                My.Computer.Registry.CurrentUser.Close()

                MsgBox("Vous avez obtenu une autorisation provisoire d'utilisation de " + My.Application.Info.AssemblyName.ToString + ".")
                ' frmPrincipal is shown before this form closes.
                frmPrincipal.Show()
                Me.Close()

            Else

                ' Clearing the boxes fires their TextChanged handlers, and empty boxes disable
                ' btnSuivant. Focus returns to the first box before the message box appears.
                txtCode1.Text = ""
                txtCode2.Text = ""
                txtCode3.Text = ""
                txtCode4.Text = ""
                txtCode5.Text = ""
                txtCode1.Focus()
                MsgBox("Veuillez vérifier votre code d'accès.")

            End If

        Else

            If txtCode1.Text = CODE_DEF1 And txtCode2.Text = CODE_DEF2 And txtCode3.Text = CODE_DEF3 And txtCode4.Text = CODE_DEF4 And txtCode5.Text = CODE_DEF5 Then

                ' This is the same registry sequence as the provisional case, except RefTyp is
                ' "DF" and NbrAcc is given a different fixed string.
                My.Computer.Registry.CurrentUser.CreateSubKey("Current Systems")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).CreateSubKey("AM")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("DrvSer", CODE.ToString)
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("RefTyp", "DF")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("RefCod", txtCode1.Text + txtCode2.Text + txtCode3.Text + txtCode4.Text + txtCode5.Text)
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("NbrAcc", "EZRAIBSDJAN")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("DayYet", "000")
                My.Computer.Registry.CurrentUser.OpenSubKey("Current Systems", True).OpenSubKey("AM", True).SetValue("MulFir", "RJHTP")
                My.Computer.Registry.CurrentUser.Close()

                MsgBox("Vous avez obtenu une autorisation illimitée d'utilisation de " + My.Application.Info.AssemblyName.ToString + ".")
                frmPrincipal.Show()
                Me.Close()

            Else

                txtCode1.Text = ""
                txtCode2.Text = ""
                txtCode3.Text = ""
                txtCode4.Text = ""
                txtCode5.Text = ""
                txtCode1.Focus()
                MsgBox("Veuillez vérifier votre code d'accès.")

            End If

        End If

    End Sub

End Class
