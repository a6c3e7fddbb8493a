Module ConvertirDécimal

    ''' <summary>
    ''' For dec of 0 or less the loop never runs and Nothing is returned, not "0". Example: 255
    ''' gives remainder 15 ("F") and quotient 15, then 15 gives "F" again, so "FF".
    ''' </summary>
    Public Function conv_dec_hex(ByVal dec As Long) As String
        ' Fonction qui convertit un nombre décimal 'dec' en une représentation hexadécimale en Visual Basic
        ' Le nombre décimal dont nous voulons la représentation hexadécimale
        Dim conv_hex As String = ""    '' La valeur hexadécimale de retour
        Dim quotient As Double           '' Le quotient de la division
        '' Algorithme de conversion de décimal en Hexadécimal
        While dec > 0                    '' Répéter le traitement ci-après un chiffre hexadécimal par chiffre hexadécimal
            ' Int floors the quotient, so the remainder dec - quotient * 16 stays between 0 and 15
            ' for positive dec.
            quotient = Int(dec / 16)      ''  Calculer dans un premier temps le quotient de la division par 16
            '' (La base de la numérotation hexadécimale)
            '' Ensuite trouver le reste de la division
            If ((dec - (quotient * 16)) = 10) Then
                conv_hex = "A"                '' Si le reste de la division par 16 est égal à 10, alors sa 
                '' représentation hexadécimale est A.  Les représentations 
                '' hexadécimales allant de A à F et ayant respectivement les 
                '' valeurs décimales 10 à 15
            ElseIf ((dec - (quotient * 16)) = 11) Then
                conv_hex = "B"
            ElseIf ((dec - (quotient * 16)) = 12) Then
                conv_hex = "C"
            ElseIf ((dec - (quotient * 16)) = 13) Then
                conv_hex = "D"
            ElseIf ((dec - (quotient * 16)) = 14) Then
                conv_hex = "E"
            ElseIf ((dec - (quotient * 16)) = 15) Then
                conv_hex = "F"
            Else
                conv_hex = CStr(dec - (quotient * 16))        '' Si non toutes les autres conversions se feront normalement
            End If
            ' Digits come out least significant first, so each is put on the left.
            conv_dec_hex = conv_hex + conv_dec_hex   '' Le programme met toujours les résultats de la 
            '' conversion de chaque itération de la boucle à la 
            '' gauche du nombre hexadécimal.
            dec = quotient                '' Ensuite on prend le quotient et on refait toutes les étapes 
            conv_hex = ""                '' ci-dessous. 
        End While
    End Function

End Module
