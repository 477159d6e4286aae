''' <summary>
''' Filters keystrokes and reformats WinForms text boxes so that they hold decimal numbers.
''' SAISIE_DOUBLE is called from a KeyPress handler, with the sender as the text box. It drops
''' letters and the listed symbols, and it turns either "." or "," into the configured decimal
''' separator, allowing only one per field. FORMATAGE_MONETAIRE runs separately and rewrites the
''' text with a fixed count of decimals.
''' </summary>
Module Controle_saisie_CDBL

    ''' <summary>
    ''' Keys that match no Case, such as digits, Backspace, space and unlisted accented letters,
    ''' stay unhandled, so the text box inserts them normally. SENDERR must be a TextBox, because
    ''' each branch casts it.
    ''' </summary>
    Public Sub SAISIE_DOUBLE(ByVal SENDERR As Object, ByVal EEE As System.Windows.Forms.KeyPressEventArgs, ByVal ZONE_TEXTE As TextBox)

        Dim Z As Integer
        Dim K As Integer
        Dim COMPTEUR_SEPARATEUR_DEC As Integer
        Select Case EEE.KeyChar
            Case "." _
            , ","
                '** Empêche la saisie de deux séparateurs décimaux dans la même chaine
                COMPTEUR_SEPARATEUR_DEC = 0
                ' The loop runs K from 0 to Z, and Left(Right(text, Z - K), 1) gives the character
                ' at index K. So "12,5" is read as "1", "2", ",", "5", and the last pass reads an
                ' empty string.
                Z = Len(ZONE_TEXTE.Text)
                For K = 0 To Z
                    If Left(Right(ZONE_TEXTE.Text, Z - K), 1) = My.Settings.lblSeparateurDecimal Then
                        COMPTEUR_SEPARATEUR_DEC = COMPTEUR_SEPARATEUR_DEC + 1
                    End If
                Next K
                ' With separator "," and text "12,5", typing "." is swallowed because a separator
                ' already exists.
                If COMPTEUR_SEPARATEUR_DEC > 0 Then
                    CType(SENDERR, TextBox).SelectedText = ""
                    EEE.Handled = True
                Else
                    ' Setting SelectedText puts the configured separator in place of the
                    ' selection, and Handled keeps the raw key out. So "125" followed by "."
                    ' becomes "125," when the setting is ",".
                    CType(SENDERR, TextBox).SelectedText = My.Settings.lblSeparateurDecimal
                    EEE.Handled = True
                End If

                '** Empêche la saisie de touches texte
            Case "a" _
            , "b" _
            , "c" _
            , "d" _
            , "e" _
            , "f" _
            , "g" _
            , "h" _
            , "i" _
            , "j" _
            , "k" _
            , "l" _
            , "m" _
            , "n" _
            , "o" _
            , "p" _
            , "q" _
            , "r" _
            , "s" _
            , "t" _
            , "u" _
            , "v" _
            , "w" _
            , "x" _
            , "y" _
            , "z" _
            , "A" _
            , "B" _
            , "C" _
            , "D" _
            , "E" _
            , "F" _
            , "G" _
            , "H" _
            , "I" _
            , "J" _
            , "K" _
            , "L" _
            , "M" _
            , "N" _
            , "O" _
            , "P" _
            , "Q" _
            , "R" _
            , "S" _
            , "T" _
            , "U" _
            , "V" _
            , "W" _
            , "X" _
            , "Y" _
            , "Z"
                ' Same refusal as for a second separator: the highlighted text is erased and the
                ' key is dropped.
                CType(SENDERR, TextBox).SelectedText = ""
                EEE.Handled = True

                '** Empêche la saisie de touches spéciales
            Case "'" _
            , """" _
            , "(" _
            , ")" _
            , "é" _
            , "&" _
            , "è" _
            , "-" _
            , "_" _
            , "\" _
            , "ç" _
            , "à" _
            , "°" _
            , "+" _
            , "{" _
            , "[" _
            , "|" _
            , "^" _
            , "=" _
            , "$" _
            , "£" _
            , "%" _
            , "ù" _
            , "*" _
            , ";" _
            , ":" _
            , "/" _
            , "!" _
            , "§" _
            , "µ" _
            , "€" _
            , "~" _
            , "`" _
            , "^" _
            , "@" _
            , "]" _
            , "}" _
            , "?" _
            , "<" _
            , ">" _
            , "#" _
            , "¤" _
            , "²"
                ' Symbols are blocked the same way; a character missing from this list still gets
                ' through.
                CType(SENDERR, TextBox).SelectedText = ""
                EEE.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' NBRE_DECIMAUX from 0 to 5 picks a pattern with that many fixed decimals; any other value
    ''' matches no Case and leaves the text untouched.
    ''' </summary>
    Public Sub FORMATAGE_MONETAIRE(ByVal TEXTBOX_CONCERNE As System.Windows.Forms.TextBox, ByVal NBRE_DECIMAUX As Integer)

        Dim NombreDouble As Double
        Select Case NBRE_DECIMAUX
            Case Is = 0
                '====== Formatage de la valeur en somme d'argent
                If Double.TryParse(TEXTBOX_CONCERNE.Text, NombreDouble) = True Then
                    TEXTBOX_CONCERNE.Text = Format(CDbl(TEXTBOX_CONCERNE.Text), "# ##0")
                Else
                    ' Empty or non-numeric text becomes zero, for example "0" here.
                    TEXTBOX_CONCERNE.Text = Format(0, "# ##0")
                End If

            Case Is = 1
                '====== Formatage de la valeur en somme d'argent
                If Double.TryParse(TEXTBOX_CONCERNE.Text, NombreDouble) = True Then
                    TEXTBOX_CONCERNE.Text = Format(CDbl(TEXTBOX_CONCERNE.Text), "# ##0.0")
                Else
                    TEXTBOX_CONCERNE.Text = Format(0, "# ##0.0")
                End If

            Case Is = 2
                '====== Formatage de la valeur en somme d'argent
                If Double.TryParse(TEXTBOX_CONCERNE.Text, NombreDouble) = True Then
                    ' With two decimals, 3.456 is rounded to 3.46, and 5 is padded to 5.00 because
                    ' the zero placeholders are required.
                    TEXTBOX_CONCERNE.Text = Format(CDbl(TEXTBOX_CONCERNE.Text), "# ##0.00")
                Else
                    TEXTBOX_CONCERNE.Text = Format(0, "# ##0.00")
                End If

            Case Is = 3
                '====== Formatage de la valeur en somme d'argent
                If Double.TryParse(TEXTBOX_CONCERNE.Text, NombreDouble) = True Then
                    TEXTBOX_CONCERNE.Text = Format(CDbl(TEXTBOX_CONCERNE.Text), "# ##0.000")
                Else
                    TEXTBOX_CONCERNE.Text = Format(0, "# ##0.000")
                End If

            Case Is = 4
                '====== Formatage de la valeur en somme d'argent
                If Double.TryParse(TEXTBOX_CONCERNE.Text, NombreDouble) = True Then
                    TEXTBOX_CONCERNE.Text = Format(CDbl(TEXTBOX_CONCERNE.Text), "# ##0.0000")
                Else
                    TEXTBOX_CONCERNE.Text = Format(0, "# ##0.0000")
                End If

            Case Is = 5
                '====== Formatage de la valeur en somme d'argent
                If Double.TryParse(TEXTBOX_CONCERNE.Text, NombreDouble) = True Then
                    TEXTBOX_CONCERNE.Text = Format(CDbl(TEXTBOX_CONCERNE.Text), "# ##0.00000")
                Else
                    TEXTBOX_CONCERNE.Text = Format(0, "# ##0.00000")
                End If
        End Select
    End Sub

End Module
