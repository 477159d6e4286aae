''' <summary>
''' Normalises text to unaccented upper-case letters, digits and kept characters, either on a whole
''' string or keystroke by keystroke in a TextBox. The two conversion functions pass each character
''' through the same lookup table: accented and lower-case letters become plain capitals, a fixed
''' set of punctuation and symbols is dropped, and digits are kept. They differ only in how spaces
''' are treated. Both build their result in the shared field CHAINE_CONVERTIE, so each call
''' overwrites what the previous call left there. SAISIE_ALPHANUM applies a smaller form of the
''' mapping inside a KeyPress handler.
''' </summary>
Module ContrôleDeSaisieAlphanumériqueASCII

    ''' <summary>
    ''' Accumulator shared by both conversion functions; it is reset at the start of each call and
    ''' holds the last result afterwards.
    ''' </summary>
    Public CHAINE_CONVERTIE As String

    ''' <summary>
    ''' Keeps spaces, turns a non-breaking space into an ordinary one and drops listed symbols; for
    ''' example "Élève n°2" becomes "ELEVE N2".
    ''' </summary>
    Public Function CONVERTIR_ALPHANUMERIQUE_ASCII(ByVal CHAINE_A_CONVERTIR As String)
        CHAINE_CONVERTIE = ""
        Dim NUMERO_POSITION As Integer
        Dim LONGUEUR_CHAINE As Integer
        Dim NUM_CHAR As String
        LONGUEUR_CHAINE = Len(CHAINE_A_CONVERTIR)
        ' The loop runs one step past the last character. With NUMERO_POSITION equal to the
        ' length, Right(..., 0) returns "", so that step appends nothing.
        For NUMERO_POSITION = 0 To LONGUEUR_CHAINE
            ' Takes the last (length − position) characters and keeps the first of them, which is
            ' the character at 0-based index NUMERO_POSITION; for "abc" at position 1, Right gives
            ' "bc" and Left gives "b".
            NUM_CHAR = Left(Right(CHAINE_A_CONVERTIR, LONGUEUR_CHAINE - NUMERO_POSITION), 1)
            Select Case NUM_CHAR
                ' There is no Case Else, so any character matching no case, such as an ordinary
                ' space or a letter like "ñ", is appended unchanged. "@" folds to "A" and "Œ" to a
                ' single "O".
                Case "Â", "Ä", "À", "@", "â", "ä", "à", "A", "a"
                    NUM_CHAR = "A"
                Case "B", "b"
                    NUM_CHAR = "B"
                Case "ç", "c", "C", "Ç"
                    NUM_CHAR = "C"
                Case "D", "d"
                    NUM_CHAR = "D"
                Case "É", "È", "Ê", "Ë", "é", "è", "ê", "ë", "E", "e"
                    NUM_CHAR = "E"
                Case "F", "f"
                    NUM_CHAR = "F"
                Case "G", "g"
                    NUM_CHAR = "G"
                Case "H", "h"
                    NUM_CHAR = "H"
                Case "I", "i", "ï", "Ï", "Î", "î"
                    NUM_CHAR = "I"
                Case "J", "j"
                    NUM_CHAR = "J"
                Case "K", "k"
                    NUM_CHAR = "K"
                Case "L", "l"
                    NUM_CHAR = "L"
                Case "M", "m"
                    NUM_CHAR = "M"
                Case "N", "n"
                    NUM_CHAR = "N"
                Case "Ô", "Ö", "ô", "ö", "O", "o", "Œ", "œ"
                    NUM_CHAR = "O"
                Case "P", "p"
                    NUM_CHAR = "P"
                Case "Q", "q"
                    NUM_CHAR = "Q"
                Case "R", "r"
                    NUM_CHAR = "R"
                Case "S", "s"
                    NUM_CHAR = "S"
                Case "T", "t"
                    NUM_CHAR = "T"
                Case "µ", "ù", "u", "U", "û", "Û", "ü", "Ü"
                    NUM_CHAR = "U"
                Case "V", "v"
                    NUM_CHAR = "V"
                Case "W", "w"
                    NUM_CHAR = "W"
                Case "X", "x"
                    NUM_CHAR = "X"
                Case "Y", "y"
                    NUM_CHAR = "Y"
                Case "Z", "z"
                    NUM_CHAR = "Z"
                ' Each character in this list maps to the empty string and is removed from the
                ' output.
                Case "'", """", "(", ")", "&", "-", "_", "\", "°", "+", "{", "[", "|", "^", "=", "$", "£", "%", "*", ";", ":", "/", "!", "§", "€", "~", "`", "^", "]", "}", "?", "<", ">", "#", "¤", "²", ".", ",", "ø", "ｰ"
                    NUM_CHAR = ""
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "0"
                    NUM_CHAR = NUM_CHAR
                ' Non-breaking space (code 160) is normalised to a regular space so later
                ' comparisons see one kind of blank.
                Case ChrW(160)
                    NUM_CHAR = " "
            End Select
            CHAINE_CONVERTIE = CHAINE_CONVERTIE & NUM_CHAR
        Next
        Return CHAINE_CONVERTIE
    End Function

    ''' <summary>
    ''' Same table as CONVERTIR_ALPHANUMERIQUE_ASCII, but both ordinary and non-breaking spaces are
    ''' removed, so "Élève n°2" becomes "ELEVEN2".
    ''' </summary>
    Public Function CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(ByVal CHAINE_A_CONVERTIR As String)
        CHAINE_CONVERTIE = ""
        Dim NUMERO_POSITION As Integer
        Dim LONGUEUR_CHAINE As Integer
        Dim NUM_CHAR As String
        LONGUEUR_CHAINE = Len(CHAINE_A_CONVERTIR)
        For NUMERO_POSITION = 0 To LONGUEUR_CHAINE
            NUM_CHAR = Left(Right(CHAINE_A_CONVERTIR, LONGUEUR_CHAINE - NUMERO_POSITION), 1)
            Select Case NUM_CHAR
                Case "Â", "Ä", "À", "@", "â", "ä", "à", "A", "a"
                    NUM_CHAR = "A"
                Case "B", "b"
                    NUM_CHAR = "B"
                Case "ç", "c", "C", "Ç"
                    NUM_CHAR = "C"
                Case "D", "d"
                    NUM_CHAR = "D"
                Case "É", "È", "Ê", "Ë", "é", "è", "ê", "ë", "E", "e"
                    NUM_CHAR = "E"
                Case "F", "f"
                    NUM_CHAR = "F"
                Case "G", "g"
                    NUM_CHAR = "G"
                Case "H", "h"
                    NUM_CHAR = "H"
                Case "I", "i", "ï", "Ï", "Î", "î"
                    NUM_CHAR = "I"
                Case "J", "j"
                    NUM_CHAR = "J"
                Case "K", "k"
                    NUM_CHAR = "K"
                Case "L", "l"
                    NUM_CHAR = "L"
                Case "M", "m"
                    NUM_CHAR = "M"
                Case "N", "n"
                    NUM_CHAR = "N"
                Case "Ô", "Ö", "ô", "ö", "O", "o", "Œ", "œ"
                    NUM_CHAR = "O"
                Case "P", "p"
                    NUM_CHAR = "P"
                Case "Q", "q"
                    NUM_CHAR = "Q"
                Case "R", "r"
                    NUM_CHAR = "R"
                Case "S", "s"
                    NUM_CHAR = "S"
                Case "T", "t"
                    NUM_CHAR = "T"
                Case "µ", "ù", "u", "U", "û", "Û", "ü", "Ü"
                    NUM_CHAR = "U"
                Case "V", "v"
                    NUM_CHAR = "V"
                Case "W", "w"
                    NUM_CHAR = "W"
                Case "X", "x"
                    NUM_CHAR = "X"
                Case "Y", "y"
                    NUM_CHAR = "Y"
                Case "Z", "z"
                    NUM_CHAR = "Z"
                ' Unlike the first function, this list includes the ordinary space, so blanks are
                ' removed.
                Case "'", """", "(", ")", "&", "-", "_", "\", "°", "+", "{", "[", "|", "^", "=", "$", "£", "%", "*", ";", ":", "/", "!", "§", "€", "~", "`", "^", "]", "}", "?", "<", ">", "#", "¤", "²", ".", ",", "ø", " ", "ｰ"
                    NUM_CHAR = ""
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "0"
                    NUM_CHAR = NUM_CHAR
                Case ChrW(160)
                    NUM_CHAR = ""
            End Select
            CHAINE_CONVERTIE = CHAINE_CONVERTIE & NUM_CHAR
        Next
        Return CHAINE_CONVERTIE
    End Function

    ''' <summary>
    ''' Meant to be called from a KeyPress handler. The cast makes SENDERR required to be a TextBox,
    ''' otherwise CType throws. Matched keys are written into the selection and marked Handled so
    ''' the typed character itself is not inserted. Unmatched keys, including most plain letters and
    ''' all digits, fall through and are inserted as typed, without upper-casing.
    ''' </summary>
    Public Sub SAISIE_ALPHANUM(ByVal SENDERR As Object, ByVal EEE As KeyPressEventArgs, ByVal ZONE_TEXTE As TextBox)
        Dim CAR As Char
        CAR = EEE.KeyChar
        Select Case CAR
            Case "É", "È", "Ê", "Ë", "é", "è", "ê", "ë"
                CType(SENDERR, TextBox).SelectedText = "E"
                EEE.Handled = True
            Case "Â", "Ä", "À", "@", "â", "ä", "à"
                CType(SENDERR, TextBox).SelectedText = "A"
                EEE.Handled = True
            ' Only o and u among plain lower-case letters are upper-cased here. Characters such as
            ' "î", "ü" or "Œ" are in no case and pass through unchanged.
            Case "Ô", "Ö", "ô", "ö", "O", "o"
                CType(SENDERR, TextBox).SelectedText = "O"
                EEE.Handled = True
            Case "µ", "ù", "u"
                CType(SENDERR, TextBox).SelectedText = "U"
                EEE.Handled = True
            Case "ç"
                CType(SENDERR, TextBox).SelectedText = "C"
                EEE.Handled = True
            ' Writing "" to SelectedText deletes any selected text, and Handled drops the symbol,
            ' so the keystroke erases the selection instead of inserting.
            Case "'", """", "(", ")", "&", "-", "_", "\", "°", "+", "{", "[", "|", "^", "=", "$", "£", "%", "*", ";", ":", "/", "!", "§", "€", "~", "`", "^", "]", "}", "?", "<", ">", "#", "¤", "²", ".", ",", "ø"
                CType(SENDERR, TextBox).SelectedText = ""
                EEE.Handled = True
            Case ChrW(160)
                CType(SENDERR, TextBox).SelectedText = " "
                EEE.Handled = True
        End Select
    End Sub

End Module
