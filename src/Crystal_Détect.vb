''' <summary>
''' Detects Crystal Reports by reading two values from a fixed registry key on the local machine.
''' </summary>
Module Crystal_Détect
    Public Function CRYSTAL_EXIST() As Boolean
        Dim vRéponse As Boolean = False
        Dim CommonFiles As String
        Dim CheminExe As String
        Dim Cps As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Business Objects\10.5\Crystal Reports"

        CommonFiles = My.Computer.Registry.GetValue(Cps & "\", "CommonFiles", Nothing)
        CheminExe = My.Computer.Registry.GetValue(Cps & "\", "Path", Nothing)

        ' Comparing a String with Nothing also matches an empty string, so a blank value counts as
        ' missing.
        If CommonFiles <> Nothing And CheminExe <> Nothing Then
            vRéponse = True
        Else
            vRéponse = False
        End If
        Return vRéponse
    End Function
End Module
