''' <summary>
''' BRINGS THE DATABASE UP TO SCHEMA LEVEL 2_900 AND RECORDS THAT IT DID SO. SUIVI_VERSIONS_MAJ_BDD
''' LOOKS FOR A _VERSIONS TABLE HOLDING A 2_900 ROW; WHEN EITHER IS ABSENT, APPLIQUER_VERSION CLOSES
''' THE OTHER MDI CHILDREN, SHOWS frmMAJ_BDD AND RUNS THE STEPS WHILE ADVANCING ITS PROGRESS BAR.
''' THE STEPS CREATE THE VERSION TABLE AND ITS COLUMNS, THEN ADD RGM_CODE_EXPLOITATION TO
''' _002_REGIMES AND SET IT TO 0000 ON EACH EXISTING ROW. THE VERSION ROW IS WRITTEN LAST AND ONLY
''' WHEN THAT FILL SUCCEEDED, SO LATER START-UPS CHECK FOR ITS PRESENCE.
''' </summary>
Module BDD_MAJ_CHAMPS

    Public Sub SUIVI_VERSIONS_MAJ_BDD(ByVal _PATH As String, ByVal _TABLE As String)
        ' VERIFIER SI LA BDD CONTIENT LE SUIVI DES VERSIONS 2.9
        If TABLE_EXISTE(My.Settings.lblPathMDB, "_VERSIONS") = True Then
            If BDD_ADAPTEE_A_VERSION(My.Settings.lblPathMDB, "_VERSIONS", "2_900") = False Then
                ' UPGRADE ERRORS ARE SWALLOWED ON THIS PATH ONLY; WHEN _VERSIONS IS MISSING THEY
                ' REACH THE CALLER.
                Try
                    APPLIQUER_VERSION(_PATH, _TABLE, "2_900")
                Catch : End Try
            End If
        Else
            APPLIQUER_VERSION(_PATH, _TABLE, "2_900")
        End If
    End Sub

    Private Sub APPLIQUER_VERSION(ByVal _PATH As String, ByVal _TABLE As String, ByVal _VERSION As String)
        Dim m_ECHEC As Boolean = False
        ' FERME TOUTES LES FENETRES OUVERTES MIS A PART LA FENETRE DE MAJ
        For Each m_Form In frmPrincipal.MdiChildren
            ' frmMAJ_BDD STAYS OPEN BECAUSE IT SHOWS THE PROGRESS OF THE STEPS BELOW.
            If m_Form IsNot frmMAJ_BDD Then
                m_Form.Close()
            End If
        Next
        frmMAJ_BDD.Show()
        ' THE BUTTON STAYS DISABLED UNTIL THE STEPS OF THE SELECTED VERSION HAVE RUN.
        frmMAJ_BDD.btnPasser.Enabled = False

        ' AN UNKNOWN VERSION MATCHES NO CASE, SO ONLY THE FORMS ARE CLOSED AND THE BUTTON
        ' RE-ENABLED.
        Select Case _VERSION
            Case "2_900"
                ' EACH STEP HAS ITS OWN TRY, SO A FAILING STEP DOES NOT STOP THE NEXT; ONLY THE
                ' REGIMES FILL SETS m_ECHEC.
                Try
                    CREER_TABLE(My.Settings.lblPathMDB, "_VERSIONS")
                Catch : End Try

                Try
                    AJOUTER_COLONNE(My.Settings.lblPathMDB, "_VERSIONS", "VERSION", "TEXTE")
                Catch : End Try

                Try
                    AJOUTER_COLONNE(My.Settings.lblPathMDB, "_VERSIONS", "VALIDEE", "BOOLEAN")
                Catch : End Try

                Try
                    AJOUTER_CLEFS_TABLE(_PATH, _TABLE, "VERSION", "", "", "", "", "", "", "")
                Catch : End Try

                frmMAJ_BDD.ProgressBar1.Value = 20
                frmMAJ_BDD.Refresh()

                ' RAJOUTER LE CHAMP RGM_CODE_EXPLOITATION A LA TABLE DES REGIMES
                Try
                    AJOUTER_COLONNE(My.Settings.lblPathMDB, "_002_REGIMES", "RGM_CODE_EXPLOITATION", "TEXTE")
                Catch : End Try

                frmMAJ_BDD.ProgressBar1.Value = 40
                frmMAJ_BDD.Refresh()

                ' A FAILED UPDATE OF THE REGIMES LEAVES THE VERSION UNVALIDATED, SO THE NEXT OPENING
                ' RUNS THE UPGRADE AGAIN.
                Try
                    ' NEEDS THE COLUMN ADDED ABOVE; WITHOUT IT, SETTING THE FIELD ON A ROW THROWS.
                    AJOUTER_CODE_0000_POUR_TOUS_REGIMES_DEJA_CREES(My.Settings.lblPathMDB, "_002_REGIMES")
                Catch ex As Exception : m_ECHEC = True : End Try

                frmMAJ_BDD.ProgressBar1.Value = 70
                frmMAJ_BDD.Refresh()

                ' THIS IS NOT IN A TRY AND RUNS ONLY WHEN THE REGIMES WERE UPDATED. ONCE THIS ROW
                ' EXISTS, LATER START-UPS SKIP THE UPGRADE.
                If Not m_ECHEC Then AJOUTER_LIGNE_VERSION(_PATH, _TABLE, "2_900", True)
                ' THE BAR REACHES 100 EVEN WHEN m_ECHEC IS SET.
                frmMAJ_BDD.ProgressBar1.Value = 100
                frmMAJ_BDD.Refresh()

        End Select

        frmMAJ_BDD.btnPasser.Enabled = True
    End Sub

    Private Function TABLE_EXISTE(ByVal _PATH As String, ByVal _TABLE As String) As Boolean
        TABLE_EXISTE = False
        ' TRUE WHENEVER THIS READ AND THE LOOKUP RAISE NO EXCEPTION; ANY EXCEPTION IS TAKEN AS A
        ' MISSING TABLE.
        Try
            Dim m_DTS As DataSet = DTS(_PATH, _TABLE, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
            Dim m_DTA As DataTable = m_DTS.Tables(_TABLE)

            TABLE_EXISTE = True
        Catch ex As Exception
            TABLE_EXISTE = False
        End Try
    End Function

    Private Function BDD_ADAPTEE_A_VERSION(ByVal _PATH As String, ByVal _TABLE As String, ByVal _VERSION As String) As Boolean
        BDD_ADAPTEE_A_VERSION = False

        Dim m_DTS As DataSet = DTS(_PATH, _TABLE, "VERSION", "=", _VERSION, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        Dim m_DTA As DataTable = m_DTS.Tables(_TABLE)

        ' ANY ROW WITH THAT VERSION COUNTS, WHATEVER ITS VALIDEE VALUE.
        If m_DTA.Rows.Count > 0 Then
            ' LA BASE DE DONNEES SUIT LA VERSION TEST
            BDD_ADAPTEE_A_VERSION = True
        Else
            ' LA BASE DE DONNEES NE SUIT PAS LA VERSION TEST
            BDD_ADAPTEE_A_VERSION = False
        End If
    End Function

    Private Sub AJOUTER_LIGNE_VERSION(ByVal _PATH As String, ByVal _TABLE As String, ByVal _VERSION As String, ByVal _SUCCES As Boolean)
        Dim m_DTS As DataSet = DTS(_PATH, _TABLE, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        Dim m_DTA As DataTable = m_DTS.Tables(_TABLE)
        ' NEWROW TAKES ITS COLUMNS FROM THE LOADED TABLE, SO VERSION AND VALIDEE MUST ALREADY
        ' EXIST IN _TABLE.
        Dim m_DTR As DataRow = m_DTA.NewRow

        m_DTR.Item("VERSION") = _VERSION
        m_DTR.Item("VALIDEE") = _SUCCES

        AJOUTER_ENREGISTREMENT_A_DATASET(m_DTR, m_DTS, m_DTA, _PATH, _TABLE)
    End Sub

    Private Sub AJOUTER_CODE_0000_POUR_TOUS_REGIMES_DEJA_CREES(ByVal _PATH As String, ByVal _TABLE As String)
        Dim m_DTS As DataSet = DTS(_PATH, _TABLE, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        Dim m_DTA As DataTable = m_DTS.Tables(_TABLE)

        ' EVERY EXISTING ROW IS OVERWRITTEN WITH 0000, WHATEVER CODE IT HELD; AN EMPTY TABLE
        ' LEAVES NOTHING TO DO.
        For iR As Integer = 0 To m_DTA.Rows.Count - 1
            Dim m_DTR As DataRow = m_DTA.Rows(iR)

            m_DTR.Item("RGM_CODE_EXPLOITATION") = "0000"

            ' CALLED ONCE PER ROW; AN EXCEPTION ENDS THE LOOP, SKIPS THE REMAINING ROWS AND
            ' REACHES THE CATCH THAT SETS m_ECHEC.
            MODIFIER_ENREGISTREMENT_A_DATASET(m_DTR, m_DTS, m_DTA, _PATH, _TABLE)
        Next
    End Sub

End Module
