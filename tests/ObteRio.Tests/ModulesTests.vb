''' <summary>
''' The identifier rules, the ASCII conversions and the amount formatting, as the forms call them.
''' </summary>
Public Class ModulesTests

    <Theory>
    <InlineData("1", "1234567APM000", True)>
    <InlineData("1", "1234567IPM000", False)>
    <InlineData("1", "1234567AXM000", False)>
    <InlineData("1", "1234567APX000", False)>
    <InlineData("1", "1234567APM00", False)>
    <InlineData("2", "12345678", True)>
    <InlineData("2", "1234567A", False)>
    <InlineData("3", "AB12345", True)>
    <InlineData("4", "AB 123", False)>
    <InlineData("2", "", False)>
    <InlineData("2", Nothing, False)>
    Public Sub LaStructureDeLIdentifiantSuitSonType(ByVal TYPE_IDENTIFIANT As String, ByVal IDENTIFIANT As String, ByVal ATTENDU As Boolean)
        Assert.Equal(ATTENDU, ObteRio.TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE(TYPE_IDENTIFIANT, IDENTIFIANT))
    End Sub

    <Fact>
    Public Sub LaCinEstCompleteeAHuitChiffres()
        ' Type "2" is padded on the left with zeros to eight digits: "12345" gives "00012345".
        Assert.Equal("00012345", ObteRio.TestMatriculeFiscal.IDENTIFIANT_NUMERO("2", "12345"))
    End Sub

    <Fact>
    Public Sub LesConversionsAsciiOtentAccentsEtSignes()
        ' Accented letters lose their accents (é to e, ç to c). The apostrophe, the hyphen and ß
        ' are dropped, and spaces stay. The variant without spaces also drops the space.
        Assert.Equal("Helene dAcai 2", ObteRio.ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII("Hélène d'Açaí-ß 2"))
        Assert.Equal("Helene2", ObteRio.ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES("Hélène 2"))
        Assert.Equal("", ObteRio.ContrôleDeSaisieAlphanumériqueASCII.CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(""))
    End Sub

    <Fact>
    Public Sub LeFormatageMonetaireSeRelitParCDbl()
        ' A control is window work: it is made on the harness's UI thread.
        Ui(Sub()
               Using BOITE As New TextBox With {.Text = "1234567,5"}
                   ' With 3 decimals, "1234567,5" becomes "1234 567,500". The last three integer
                   ' digits are set apart by a space, and CDbl and Double.TryParse both still read
                   ' the result back.
                   ObteRio.Controle_saisie_CDBL.FORMATAGE_MONETAIRE(BOITE, 3)
                   Assert.Equal("1234 567,500", BOITE.Text)
                   Assert.Equal(1234567.5, CDbl(BOITE.Text))
                   Assert.True(Double.TryParse(BOITE.Text, Nothing))
                   BOITE.Text = "12,7"
                   ' With 0 decimals the value is rounded: 12,7 becomes 13.
                   ObteRio.Controle_saisie_CDBL.FORMATAGE_MONETAIRE(BOITE, 0)
                   Assert.Equal(13.0, CDbl(BOITE.Text))
               End Using
           End Sub)
    End Sub

End Class
