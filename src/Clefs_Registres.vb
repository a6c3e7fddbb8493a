' Copies application settings from the machine-wide registry hive into the current user's hive,
' and stores and reads back a database path for the current user.
' REGISTRE_VERIFIER_SI_LOCAL_CONTIENT_LES_CLEFS reports whether any of fourteen settings exists
' under HKEY_LOCAL_MACHINE. REGISTRE_TRANSFERER_UNE_COPIE_DES_REGISTRES_AU_CURRENT_USER reads nine
' contact values and the same fourteen settings there. It hands them, in fixed positional order,
' to two private writers that recreate the matching subkeys under HKEY_CURRENT_USER.
' ENREGISTRER_PATH_REGISTRE writes the "Path BDD" value that PATH_MDB_SELON_REGISTRE reads back,
' and no state is kept between calls.
Imports Microsoft.Win32

Module Clefs_Registres


    ''' <summary>
    ''' Returns True as soon as one of the fourteen machine values is non-empty, and False when
    ''' every one is missing or empty; for example, if only "NbrAcc" holds "3", the loop skips
    ''' indices 0 to 10, stops at index 11 and returns True.
    ''' </summary>
    Function REGISTRE_VERIFIER_SI_LOCAL_CONTIENT_LES_CLEFS() As Boolean
        Dim Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales As New List(Of String)
        Dim Registre_Machine_chemin As String
        '=================================================================================================================REVU-ROUTINE-21-07-2012
        '***************
        '14 Valeurs Software
        '***************
        Registre_Machine_chemin = ("HKEY_LOCAL_MACHINE\SOFTWARE\ObteRio")
        ' GetValue gives back the supplied default Nothing when the value is absent and Nothing
        ' when the key is absent, so a missing entry is stored in the list as Nothing instead of
        ' raising; the returned Object is converted to String as it is added.
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DrvSer", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "RefTypEmp", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "RefCodEmp", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "RefTypSus", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "RefCodSus", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMat1", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMat2", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMat3", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMod1", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMod2", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMod3", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "NbrAcc", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DayYet", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "MulFir", Nothing))

        '-----------------Scan Tableau Clefs------------
        Dim Trouve As Boolean = False
        ' The upper bound 13 matches the fourteen Add calls above, so adding or removing a value
        ' name means changing this bound, or Item either runs past the end of the list or ignores
        ' the new entries.
        For Compteur As Integer = 0 To 13
            ' In Visual Basic string comparison Nothing compares equal to "", so both tests treat
            ' a missing value and an empty value alike; only a value with at least one character
            ' sets Trouve.
            If (Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(Compteur) <> "") Or (Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(Compteur) <> Nothing) Then
                Trouve = True
                Exit For
            End If
        Next
        Return Trouve
    End Function

    '==========================Toutes------les------Valeurs--------------
    Sub REGISTRE_TRANSFERER_UNE_COPIE_DES_REGISTRES_AU_CURRENT_USER()
        ' Two lists are filled, nine contact values first and then fourteen settings, and each
        ' list's items are passed by index to a writer, so the order of the Add calls must stay
        ' the same as that writer's parameter order.
        Dim Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales As New List(Of String)
        Dim Registre_Machine_chemin As String
        '===============================================================================================================REVU-ROUTINE-21-07-2012
        '***************
        '09 Valeurs AppData
        '***************
        Registre_Machine_chemin = ("HKEY_LOCAL_MACHINE\SOFTWARE")
        ' Gives HKEY_LOCAL_MACHINE\SOFTWARE\AppData, the machine-side source of the nine values
        ' that are written to HKEY_CURRENT_USER\SOFTWARE\AppData.
        Registre_Machine_chemin = Registre_Machine_chemin & ("\AppData")
        ' Indices 0 to 8 follow this order, from User Name through Site, and go positionally to
        ' REGISTRE_SAISIR_LES_CLEFS_APPDATA_DANS_CURRENT, which writes each under the same value
        ' name it was read from.
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "User Name", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "Company", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "Function", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "Address", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "Tel", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "Fax", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "Mobile", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "Mail", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "Site", Nothing))
        '----C'est dans AppData
        REGISTRE_SAISIR_LES_CLEFS_APPDATA_DANS_CURRENT(Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(0), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(1), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(2), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(3), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(4), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(5), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(6), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(7), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales.Item(8))
        '==================================================

        Dim Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software As New List(Of String)
        '***************
        '14 Valeurs Software
        '***************
        Registre_Machine_chemin = ("HKEY_LOCAL_MACHINE\SOFTWARE\ObteRio")
        ' Same fourteen names in the same order as in
        ' REGISTRE_VERIFIER_SI_LOCAL_CONTIENT_LES_CLEFS; indices 0 to 13 are passed positionally
        ' to REGISTRE_SAISIR_LES_CLEFS_SOFTWARE_DANS_CURRENT, so inserting a name here shifts
        ' every later argument onto the wrong value name.
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DrvSer", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "RefTypEmp", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "RefCodEmp", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "RefTypSus", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "RefCodSus", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMat1", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMat2", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMat3", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMod1", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMod2", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DosMod3", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "NbrAcc", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "DayYet", Nothing))
        Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Add(My.Computer.Registry.GetValue(Registre_Machine_chemin & "\", "MulFir", Nothing))

        '----C'est dans SOFTWARE
        REGISTRE_SAISIR_LES_CLEFS_SOFTWARE_DANS_CURRENT(Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(0), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(1), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(2), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(3), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(4), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(5), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(6), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(7), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(8), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(9), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(10), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(11), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(12), Tableau_Valeurs_Retenues_Dans_Les_Clefs_Locales_Software.Item(13))
    End Sub

    ''' <summary>
    ''' Writes each argument as a string value under the same-named subkey of
    ''' HKEY_CURRENT_USER\SOFTWARE, using the parameter name as the value name; RegistryKey.SetValue
    ''' rejects a Nothing value, so a setting that was missing on the machine side raises an
    ''' exception here instead of being skipped.
    ''' </summary>
    Private Sub REGISTRE_SAISIR_LES_CLEFS_SOFTWARE_DANS_CURRENT(ByVal DrvSer As String, ByVal RefTypEmp As String, ByVal RefCodEmp As String, ByVal RefTypSus As String, ByVal RefCodSus As String, ByVal DosMat1 As String, ByVal DosMat2 As String, ByVal DosMat3 As String, ByVal DosMod1 As String, ByVal DosMod2 As String, ByVal DosMod3 As String, ByVal NbrAcc As String, ByVal DayYet As String, ByVal MulFir As String)
        '============================================================================================================================================================REVU-ROUTINE-21-07-2012
        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
        ' CreateSubKey opens the key when it already exists, so running the copy again overwrites
        ' the values instead of failing; SOFTWARE is created first because OpenSubKey returns
        ' Nothing for a key that does not exist.
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
        ' Each SetValue reopens the path as writable through the True argument; a String is stored
        ' as a registry string value and replaces any earlier value of the same name.
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DrvSer", DrvSer)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefTypEmp", RefTypEmp)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefCodEmp", RefCodEmp)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefTypSus", RefTypSus)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefCodSus", RefCodSus)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DosMat1", DosMat1)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DosMat2", DosMat2)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DosMat3", DosMat3)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DosMod1", DosMod1)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DosMod2", DosMod2)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DosMod3", DosMod3)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("NbrAcc", NbrAcc)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DayYet", DayYet)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("MulFir", MulFir)
    End Sub

    ''' <summary>
    ''' Mirrors the software writer for the nine contact values under
    ''' HKEY_CURRENT_USER\SOFTWARE\AppData; the parameter _Function is written under the value name
    ''' "Function", and a Nothing argument is likewise rejected by SetValue.
    ''' </summary>
    Private Sub REGISTRE_SAISIR_LES_CLEFS_APPDATA_DANS_CURRENT(ByVal User_Name As String, ByVal Company As String, ByVal _Function As String, ByVal Address As String, ByVal Tel As String, ByVal Fax As String, ByVal Mobile As String, ByVal Mail As String, ByVal Site As String)
        '============================================================================================================================================================REVU-ROUTINE-21-07-2012
        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
        ' The AppData subkey must exist before the writable OpenSubKey calls below, which would
        ' otherwise return Nothing.
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("AppData")
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("User Name", User_Name)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("Company", Company)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("Function", _Function)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("Address", Address)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("Tel", Tel)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("Fax", Fax)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("Mobile", Mobile)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("Mail", Mail)
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("AppData", True).SetValue("Site", Site)
    End Sub


    ''' <summary>
    ''' Reads "Path BDD" from the current user's key that ENREGISTRER_PATH_REGISTRE writes, and
    ''' returns "" when the key or the value is absent, so callers test for an empty string rather
    ''' than for Nothing.
    ''' </summary>
    Function PATH_MDB_SELON_REGISTRE() As String
        Dim Chemin_Registre_clef As String = ""
        Dim Registre_User_chemin As String = "HKEY_CURRENT_USER\SOFTWARE\Quanelor Consult\ObteRio"

        ' GetValue returns Nothing when the key or the value does not exist, and assigning that to
        ' a String leaves Nothing in Chemin_Registre_clef.
        Chemin_Registre_clef = (My.Computer.Registry.GetValue(Registre_User_chemin & "\", "Path BDD", Nothing))

        ' Turns Nothing into "", so the function never returns Nothing; a stored non-empty path
        ' passes through unchanged.
        If (Chemin_Registre_clef = "") Or (Chemin_Registre_clef = Nothing) Then Chemin_Registre_clef = ""

        Return Chemin_Registre_clef
    End Function

    ''' <summary>
    ''' Builds the key chain under HKEY_CURRENT_USER\SOFTWARE one level at a time, because each
    ''' OpenSubKey needs its parent to exist already, then stores _PATH under "Path BDD",
    ''' overwriting any path saved before.
    ''' </summary>
    Public Sub ENREGISTRER_PATH_REGISTRE(ByVal _PATH As String)
        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("Quanelor Consult")
        ' The innermost key is created here so that the writable OpenSubKey on the next line finds
        ' it; if it already exists, CreateSubKey simply opens it.
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Consult", True).CreateSubKey("ObteRio")
        ' This value name must match the one PATH_MDB_SELON_REGISTRE reads, or the saved path is
        ' never found and that function returns "".
        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("Quanelor Consult", True).OpenSubKey("ObteRio", True).SetValue("Path BDD", _PATH)
    End Sub
End Module
