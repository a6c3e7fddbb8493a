Module TestMatriculeFiscal

    ''' <summary>
    ''' Types: "1" matricule fiscal, "2" C.I.N, "3" passeport, "4" autre. A matricule fiscal is 7
    ''' digits, its key letter, its TVA code, its category and 3 digits of establishment, as
    ''' frmAPropos lists them. False, never an exception, for partial, empty or missing input.
    ''' </summary>
    Public Function TEST_STRUCTURE_MF_COMPLETE(ByVal TYPE_IDENTIFIANT As Object, ByVal IDENTIFIANT As Object) As Boolean
        If IDENTIFIANT Is Nothing OrElse IsDBNull(IDENTIFIANT) OrElse TYPE_IDENTIFIANT Is Nothing OrElse IsDBNull(TYPE_IDENTIFIANT) Then Return False
        Dim MODELE As String
        Select Case CStr(TYPE_IDENTIFIANT)
            Case "1"
                MODELE = "^[0-9]{7}[ABCDEFGHJKLMNPQRSTVWXYZ][APBDN][MPCNE][0-9]{3}$"
            Case "2"
                MODELE = "^[0-9]{8}$"
            Case "3", "4"
                MODELE = "^[A-Za-z0-9]+$"
            Case Else
                Return False
        End Select
        Return System.Text.RegularExpressions.Regex.IsMatch(CStr(IDENTIFIANT), MODELE)
    End Function

    ''' <summary>
    ''' The number to store: a C.I.N on 8 digits padded with zeros, as txtCIN_Leave does; any other
    ''' identifier as it is.
    ''' </summary>
    Public Function IDENTIFIANT_NUMERO(ByVal TYPE_IDENTIFIANT As String, ByVal IDENTIFIANT As String) As String
        If TYPE_IDENTIFIANT = "2" Then Return CONVERTIR_ALPHANUMERIQUE_ASCII(Right("00000000" & IDENTIFIANT, 8))
        Return IDENTIFIANT
    End Function

End Module
