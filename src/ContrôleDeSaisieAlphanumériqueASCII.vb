Module ContrôleDeSaisieAlphanumériqueASCII

    ''' <summary>
    ''' KeyPress filter: control keys and the characters that the fixed-width declaration file can
    ''' hold once converted (letters, accented or not, digits and spaces).
    ''' </summary>
    Public Sub SAISIE_ALPHANUM(ByVal sender As Object, ByVal e As KeyPressEventArgs, ByVal BOITE As TextBox)
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If CONVERTIR_ALPHANUMERIQUE_ASCII(e.KeyChar) = "" Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Plain ASCII: accents stripped, letters, digits and spaces kept, other characters dropped.
    ''' </summary>
    Public Function CONVERTIR_ALPHANUMERIQUE_ASCII(ByVal TEXTE As String) As String
        If String.IsNullOrEmpty(TEXTE) Then Return ""
        Dim RESULTAT As New System.Text.StringBuilder
        For Each CARACTERE As Char In TEXTE.Normalize(System.Text.NormalizationForm.FormD)
            If (CARACTERE >= "A"c And CARACTERE <= "Z"c) Or (CARACTERE >= "a"c And CARACTERE <= "z"c) Or (CARACTERE >= "0"c And CARACTERE <= "9"c) Or CARACTERE = " "c Then
                RESULTAT.Append(CARACTERE)
            End If
        Next
        Return RESULTAT.ToString()
    End Function

    Public Function CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(ByVal TEXTE As String) As String
        Return CONVERTIR_ALPHANUMERIQUE_ASCII(TEXTE).Replace(" ", "")
    End Function

End Module
