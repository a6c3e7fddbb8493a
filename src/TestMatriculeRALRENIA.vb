''' <summary>
''' Checks that an identifier is numeric once it has been cleaned by
''' CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES and left-padded with zeros to ten characters.
''' MATRICULE_NUM and MATRICULE_CLEF split that ten-character form into its first eight and last two
''' characters. TEST_STRUCTURE_MATRICULE_RALRENIA parses the whole form and then both parts,
''' stopping at the first failure.
''' </summary>
Module TestMatriculeRALRENIA

#Region "CONTRÔLE MATRICULE RALRENIA : STRUCTURE NUMERIQUE DE 12 CARACTÈRES"

    Function MATRICULE_NUM(ByVal IDENTIFIANT As String) As String

        ' Contrôle Alphanumérique ASCII
        IDENTIFIANT = CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(IDENTIFIANT)

        ' SUR 10 CARACTÈRES AVEC DES ZÉROS À GAUCHE
        IDENTIFIANT = Right$("0000000000" & IDENTIFIANT, 10)
        ' Example: "12345" pads to "0000012345" and yields "00000123". An input longer than ten
        ' characters loses its leading characters to Right$.
        MATRICULE_NUM = Left$(IDENTIFIANT, 8)
    End Function

    Function MATRICULE_CLEF(ByVal IDENTIFIANT As String) As String

        ' Contrôle Alphanumérique ASCII
        IDENTIFIANT = CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(IDENTIFIANT)

        ' SUR 10 CARACTÈRES AVEC DES ZÉROS À GAUCHE
        IDENTIFIANT = Right$("0000000000" & IDENTIFIANT, 10)
        ' For "12345" the result is "45", the last two characters of the padded form.
        MATRICULE_CLEF = Right$(IDENTIFIANT, 2)

    End Function
    Public Function TEST_STRUCTURE_MATRICULE_RALRENIA(ByVal IDENTIFIANT As String) As Boolean

        Dim MATRICULE_NUM As String = ""
        Dim MATRICULE_CLEF As String = ""
        Dim MATRICULE_EST_NUMERIQUE As Boolean = False

        ' The module name is required here because the local variables with the same names hide
        ' these functions inside this method.
        MATRICULE_NUM = TestMatriculeRALRENIA.MATRICULE_NUM(IDENTIFIANT)
        MATRICULE_CLEF = TestMatriculeRALRENIA.MATRICULE_CLEF(IDENTIFIANT)

        ' Contrôle Alphanumérique ASCII
        IDENTIFIANT = CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(IDENTIFIANT)

        ' The longer zero prefix changes nothing, since only the last ten characters are kept.
        ' This gives the same form that the two helpers split.
        IDENTIFIANT = Right$("0000000000000" & IDENTIFIANT, 10)
        ' Long.TryParse takes digits only: no exponent, no decimal separator.
        MATRICULE_EST_NUMERIQUE = Long.TryParse((IDENTIFIANT), Long.MinValue)
        If MATRICULE_EST_NUMERIQUE = False Then
            Return MATRICULE_EST_NUMERIQUE
        End If


        ' As in the Long check, the constant passed as the out argument only receives a discarded
        ' temporary copy, so only success or failure counts. Each part is checked separately, and
        ' the first failure returns False.
        MATRICULE_EST_NUMERIQUE = Double.TryParse((MATRICULE_CLEF), Double.MinValue)
        If MATRICULE_EST_NUMERIQUE = False Then
            Return MATRICULE_EST_NUMERIQUE
        End If

        MATRICULE_EST_NUMERIQUE = Double.TryParse((MATRICULE_NUM), Double.MinValue)
        If MATRICULE_EST_NUMERIQUE = False Then
            Return MATRICULE_EST_NUMERIQUE
        End If

        ' This line is reached only when all three parses succeed, so the value returned here is
        ' always True.
        Return MATRICULE_EST_NUMERIQUE

    End Function


#End Region

End Module
