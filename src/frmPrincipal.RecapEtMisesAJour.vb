' Adds to the main form the schema setup for the quarterly recap and pay-regime tables, the
' seeding of a default regime row, menu handlers that open related forms, a remote version check
' and a database copy helper. The schema and seeding routines both use the shared MATABLE field,
' setting it to a table name before each call to the database helpers, so after a call it holds
' whichever table was handled last. CREER_TABLE_RECAP_TRIMESTRE_ET_SES_COLONNES gives _002_REGIMES
' a key on dossier and regime id, and AJOUTER_LIGNE_CNS_AUX_REGIMES respects that key by inserting
' its CNS row only when none exists for the current dossier. Most handlers only set a property on
' a default form instance and show it, while failures in the version check, the file copy and form
' closing are caught and ignored.
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by AJOUTER_LIGNE_CNS_AUX_REGIMES and replaced on each call; the table and new row
    ''' below are taken from it.
    ''' </summary>
    Public DTS_REGIMES As DataSet
    Public DTT_REGIMES As DataTable
    Public DTR_REGIMES As DataRow

    Private Sub CREER_TABLE_RECAP_TRIMESTRE_ET_SES_COLONNES()
        'CREER TABLE DANS BDD
        If TEST_TABLE_RECAP_EXISTE = False Then
            MATABLE = "_004_TRIMESTRES"
            CREER_TABLE(My.Settings.lblPathMDB, MATABLE)
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_DOSSIER", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_EXERCICE", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_ANNEXE", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_TRIMESTRE", "TEXTE")

            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_ASSIETTE_SECURITE", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_ASSIETTE_ACCIDENT", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_TAUX_SECURITE", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_TAUX_ACCIDENT", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_APAYER_SECURITE", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_APAYER_ACCIDENT", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_APAYER_COTISATION", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_APAYER_PENALITES", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_APAYER_TOTAL", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_EFFECTIF_PERMANENT", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_EFFECTIF_OCCASIONNEL", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_EFFECTIF_TOTAL", "DOUBLE")

            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_PAIEMENT_MODE", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_PAIEMENT_CHQ_NUM", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_PAIEMENT_CHQ_BQ", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_PAIEMENT_CHQ_DATE", "DATE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_PAIEMENT_VIR_SUR", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_PAIEMENT_MANDAT_NUM", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_FAIT_A", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_FAIT_LE", "DATE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "TRM_OBSERVATIONS", "MEMO")
            ' Four columns form the key, allowing one row per dossier, exercise, annex and
            ' quarter; the four unused key slots are passed as empty strings.
            AJOUTER_CLEFS_TABLE(My.Settings.lblPathMDB, MATABLE, "TRM_DOSSIER", "TRM_EXERCICE", "TRM_ANNEXE", "TRM_TRIMESTRE", "", "", "", "")

            'AJOUTER LES NOUVELLES COLONNES NECESSAIRES POUR LES AUTRES TABLES
            MATABLE = "_001_SOCIETES"
            ' _001_SOCIETES is not created here, only given five text columns, so it must already
            ' exist.
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "STE_MF_IDENT", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "STE_MF_CLEF", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "STE_MF_TVA", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "STE_MF_CAT", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "STE_MF_ETAB", "TEXTE")

            MATABLE = "_002_REGIMES"
            CREER_TABLE(My.Settings.lblPathMDB, MATABLE)
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "RGM_DOSSIER", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "RGM_ID_REGIME", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "RGM_ID_INTITULE", "TEXTE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "RGM_TAUX_SECURITE", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "RGM_TAUX_ACCIDENT", "DOUBLE")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "RGM_NON_SUPPRIMABLE", "BOOLEAN")
            AJOUTER_COLONNE(My.Settings.lblPathMDB, MATABLE, "RGM_NON_MODIFIABLE", "BOOLEAN")
            ' This key allows one row per dossier and regime id, which is why the CNS row is
            ' inserted only after a lookup finds none.
            AJOUTER_CLEFS_TABLE(My.Settings.lblPathMDB, MATABLE, "RGM_DOSSIER", "RGM_ID_REGIME", "", "", "", "", "", "")

        End If

    End Sub

    Private Sub AJOUT_DEUX_COLONNES_NON_SUPP(ByVal _PATH As String, ByVal _TABLE As String, ByVal _COLONNE_1 As String, ByVal _COLONNE_2 As String, ByVal _TYPE_COL_1 As String, ByVal _TYPE_COL_2 As String)
        ' Each call has its own empty Try, so a failure on the first column, whatever its cause,
        ' does not stop the second from being tried, and neither failure reaches the caller.
        Try : AJOUTER_COLONNE(_PATH, _TABLE, _COLONNE_1, _TYPE_COL_1) : Catch : End Try
        Try : AJOUTER_COLONNE(_PATH, _TABLE, _COLONNE_2, _TYPE_COL_2) : Catch : End Try
    End Sub

    Private Sub AJOUTER_LIGNE_CNS_AUX_REGIMES()
        MATABLE = "_002_REGIMES"
        ' Looks up rows for the current dossier with regime id CNS; the result is read as a
        ' DataSet holding a table named like MATABLE.
        DTS_REGIMES = DTS(My.Settings.lblPathMDB, MATABLE, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, "RGM_ID_REGIME", "=", "CNS", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        DTT_REGIMES = DTS_REGIMES.Tables(MATABLE)

        ' Zero rows means the dossier has no CNS regime yet; with one or more nothing changes, so
        ' repeated calls add the row at most once.
        If DTT_REGIMES.Rows.Count < 1 Then
            DTR_REGIMES = DTS_REGIMES.Tables(MATABLE).NewRow()

            DTR_REGIMES("RGM_DOSSIER") = My.Settings.lblCodeDossier
            DTR_REGIMES("RGM_ID_REGIME") = "CNS"
            DTR_REGIMES("RGM_ID_INTITULE") = "Paie normale"
            DTR_REGIMES("RGM_TAUX_SECURITE") = 25.75
            DTR_REGIMES("RGM_TAUX_ACCIDENT") = 0.5
            ' Marked non-deletable but still editable, so the rates 25.75 and 0.5 are only
            ' starting values.
            DTR_REGIMES("RGM_NON_SUPPRIMABLE") = True
            DTR_REGIMES("RGM_NON_MODIFIABLE") = False
            ' This code column is not among those added in this file; if the table lacks it the
            ' assignment throws, the error is dropped and the row is saved without it.
            Try : DTR_REGIMES("RGM_CODE_EXPLOITATION") = "0000" : Catch ex As Exception : End Try


            AJOUTER_ENREGISTREMENT_A_DATASET(DTR_REGIMES, DTS_REGIMES, DTT_REGIMES, My.Settings.lblPathMDB, MATABLE)
        End If
    End Sub

    Private Sub mnuReAnnexe1Recap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReAnnexe1Recap.Click
        OUVRIR_RECAP_TRIMESTRE("T1")
    End Sub

    Private Sub mnuReAnnexe2Recap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReAnnexe2Recap.Click
        OUVRIR_RECAP_TRIMESTRE("T2")
    End Sub

    Private Sub mnuReAnnexe3Recap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReAnnexe3Recap.Click
        OUVRIR_RECAP_TRIMESTRE("T3")
    End Sub

    Private Sub mnuReAnnexe4Recap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReAnnexe4Recap.Click
        OUVRIR_RECAP_TRIMESTRE("T4")
    End Sub

    Private Sub OUVRIR_RECAP_TRIMESTRE(ByVal TRIMESTRE As String)
        Try
            ' Closing a default form instance disposes it, so the next access to frmRecapTrimestre
            ' yields a new instance whose load runs again with the quarter set below; the Try
            ' keeps a failed close from stopping the opening.
            frmRecapTrimestre.Close()
        Catch ex As Exception
        End Try

        ' One of T1 to T4, passed by the four menu handlers above.
        frmRecapTrimestre.TRIMESTRE = TRIMESTRE
        frmRecapTrimestre.Show()
    End Sub

    Private Sub mnuInGestionDesRégimesDePaie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInGestionDesRégimesDePaie.Click
        frmDeclare.Show()
    End Sub

    Private Sub DETECTER_SI_NOUVELLE_MISE_AJOUR_EXISTE()
        ' Any failure, such as no network or an unreachable file, is swallowed and the user sees
        ' nothing.
        Try
            Dim m_ligne_lue_local As String
            Dim m_ligne_lue_distant As String
            Dim myURL_version As String
            ' The downloaded file sits in the user's Documents folder and is deleted before and
            ' after use.
            Dim myPath_version As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\RALRENIA_Version.txt"
            myURL_version = My.Settings.UrlServeurMAJ & "RALRENIA_Version.txt"
            Dim myFile As System.IO.StreamReader

            Try
                ' A leftover copy must go first because DownloadFile without the overwrite flag
                ' throws when the destination exists, which would end the check silently.
                Kill(myPath_version)
            Catch ex As Exception
            End Try

            My.Computer.Network.DownloadFile(myURL_version, myPath_version)
            myFile = New IO.StreamReader(myPath_version, False)
            m_ligne_lue_distant = myFile.ReadToEnd().Trim()
            ' Version.ToString gives all four parts, so the remote text must also have four parts
            ' to match.
            m_ligne_lue_local = My.Application.Info.Version.ToString

            myFile.Close()
            myFile.Dispose()

            Try
                Kill(myPath_version)
            Catch ex As Exception
            End Try

            If m_ligne_lue_local <> m_ligne_lue_distant Then
                frmNotificationMAJ.Show()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuFiUtilaireDeSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiUtilaireDeSauvegarde.Click
        frmSauvegarde.Show()
    End Sub

    Private Sub InstallerCrystalReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallerCrystalReportsToolStripMenuItem.Click
        ' The three installer items share frmCrystal and differ only in the UTILITAIRE string set
        ' before showing it.
        frmCrystal.UTILITAIRE = "CRYSTAL"
        frmCrystal.Show()
    End Sub

    Private Sub InstallerTeamviewerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallerTeamviewerToolStripMenuItem.Click
        frmCrystal.UTILITAIRE = "TEAMVIEWER"
        frmCrystal.Show()
    End Sub

    Private Sub InstallerAnydeskToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallerAnydeskToolStripMenuItem.Click
        frmCrystal.UTILITAIRE = "ANYDESK"
        frmCrystal.Show()
    End Sub

    Private Sub PLACER_BDD_DANS_EMPLACEMENT_DEFAUT(ByVal _FICHIER_SOURCE As String, ByVal _FICHIER_DESTINATION As String)
        Try
            ' Overwrite is False, so an existing destination is kept and the exception that raises
            ' is swallowed; the copy happens only when the destination is absent.
            My.Computer.FileSystem.CopyFile(_FICHIER_SOURCE, _FICHIER_DESTINATION, False)
        Catch ex As Exception
        End Try
    End Sub

End Class
