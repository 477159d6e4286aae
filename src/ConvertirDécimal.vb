''' <summary>
''' Converts a non-negative whole number to hexadecimal text by dividing by 16 repeatedly and
''' prepending each remainder as a digit, with 10 to 15 written as A to F. For example, 255 leaves
''' 15 ("F") and quotient 15, which leaves "F" again, giving "FF". Zero or negative input skips the
''' loop, so no digits are built.
''' </summary>
Module ConvertirDécimal

    Function conv_dec_hex(ByVal dec As Long) As String

        Dim unit, reste, intreste As Double
        Dim sh, mot As String
        mot = ""

        While dec > 0

            unit = Int(dec / 16)
            reste = dec - (unit * 16)
            intreste = reste
            If reste = 10 Then
                mot = "A"
            ElseIf reste = 11 Then
                mot = "B"
            ElseIf reste = 12 Then
                mot = "C"
            ElseIf reste = 13 Then
                mot = "D"
            ElseIf reste = 14 Then
                mot = "E"
            ElseIf reste = 15 Then
                mot = "F"
            Else
                mot = CStr(reste)
            End If

            sh = mot & sh
            dec = CLng(unit)
            mot = ""

        End While

        conv_dec_hex = sh

    End Function
End Module
