Imports VelveVex

''' <summary>
''' Pins the outputs of the ASCII converters and of the hexadecimal conversion on sample strings and
''' numbers.
''' </summary>
Public Class ConversionTests

    <Fact>
    Sub ConvertirAlphanumériqueAscii_MetEnMajusculesSansAccentsNiSymboles()
        Assert.Equal("CHATEAU DEAU", ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII("Château d'Eau"))
        ' "œ" becomes one "O", the no-break space becomes a plain space, "@" becomes "A" and "!"
        ' is dropped.
        Assert.Equal("ECOLE OUVRE OU 12 A", ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII("École œuvre" & ChrW(160) & "où 12 @!"))
        Assert.Equal("", ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII(""))
        Assert.Equal("NOEL", ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII("Noël"))
    End Sub

    <Fact>
    Sub ConvertirAlphanumériqueAsciiSansEspaces_RetireAussiLesEspaces()
        Assert.Equal("CHATEAUDEAU", ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES("Château d'Eau"))
        ' Parentheses and the no-break space both vanish, leaving only letters and digits.
        Assert.Equal("ECOLEOUVRE12", ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES("École" & ChrW(160) & "œuvre (12)"))
        Assert.Equal("NOEL", ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES("Noël"))
    End Sub

    <Fact>
    Sub ConvDecHex_ÉcritLeNombreEnHexadécimal()
        ' 416 is 1×256 + 10×16 + 0, which gives "1A0".
        Assert.Equal("1A0", ConvertirDécimal.conv_dec_hex(416))
        ' Zero yields Nothing, not "0".
        Assert.Null(ConvertirDécimal.conv_dec_hex(0))
    End Sub

End Class
