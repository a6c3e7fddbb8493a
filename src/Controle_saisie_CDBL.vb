Module Controle_saisie_CDBL

    ''' <summary>
    ''' KeyPress filter of the number boxes: digits, one decimal separator of the user's culture
    ''' and control keys such as Backspace.
    ''' </summary>
    Public Sub SAISIE_DOUBLE(ByVal sender As Object, ByVal e As KeyPressEventArgs, ByVal BOITE As TextBox)
        Dim SEPARATEUR As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If Char.IsControl(e.KeyChar) Or (e.KeyChar >= "0"c And e.KeyChar <= "9"c) Then Exit Sub
        If e.KeyChar = SEPARATEUR And (Not BOITE.Text.Contains(SEPARATEUR) Or BOITE.SelectedText.Contains(SEPARATEUR)) Then Exit Sub
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Rewrites the box's number with DECIMALES decimals (0, 2 or 3) in the grouping of
    ''' "# ##0.000". Text that is not a number is left as it is.
    ''' </summary>
    Public Sub FORMATAGE_MONETAIRE(ByVal BOITE As TextBox, ByVal DECIMALES As Integer)
        Dim VALEUR As Double
        If Double.TryParse(BOITE.Text, VALEUR) Then
            Dim MASQUE As String = "# ##0"
            If DECIMALES > 0 Then MASQUE = MASQUE & "." & New String("0"c, DECIMALES)
            BOITE.Text = Format(VALEUR, MASQUE).Trim()
        End If
    End Sub

End Module
