Public Class frmDupliquer

    ''' <summary>
    ''' These are set by the caller before validation. REGIME_DESTINATION selects DET_ANNEXE for
    ''' both the deletion and the copy.
    ''' </summary>
    Public TRIMESTRE_DESTINATION As String
    Public ANNEE_DESTINATION As String
    Public REGIME_DESTINATION As String

    'CODES TABLES :

    Const TABLE_DETAILS_TRIMESTRE As String = "_003_DETAILS_ANNEXES"
    Const TABLE_EXERCICES As String = "_002_EXERCICES"


    Dim DTS_EXERCICES As DataSet
    Dim DTS_DETAILS_TRIMESTRES As DataSet
    Dim DTS_DETAILS_TRIMESTRES_DEST As DataSet

    Dim DTT_EXERCICES As DataTable
    Dim DTT_DETAILS_TRIMESTRES As DataTable
    Dim DTT_DETAILS_TRIMESTRES_DEST As DataTable

    Dim DTR_EXERCICES As DataRow
    Dim DTR_DETAILS_TRIMESTRES As DataRow
    Dim DTR_DETAILS_TRIMESTRES_DEST As DataRow

    Dim SQL_EXERCICES As String
    Dim SQL_DETAILS_TRIMESTRES_DEST As String

    ' Mono: a closed MDI child still gets its queued mouse and paint messages, which throw once it is disposed; they get the default handling.
    Protected Overrides Sub WndProc(ByRef m As Message)
        If IsDisposed Then DefWndProc(m) Else MyBase.WndProc(m)
    End Sub
    Private Sub frmDupliquer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler

        'Centrer la fenetre par rapport au parent
        Me.CenterToParent()

        Try
            cmbTrimestreSource.SelectedIndex = 0
        Catch
        End Try

        REMPLIR_COMBO_EXERCICES(My.Settings.lblCodeDossier)

        For Each c As Object In Me.Controls
            If TypeOf c Is Button Then
                MiseenFormeBouton.MSF_BUTT_DEFAULT(c)
            End If
        Next
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnValider, e)
        MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnAnnuler, e)

        MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnValider, e)
        MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnAnnuler, e)
    End Sub

    Private Sub REMPLIR_COMBO_EXERCICES(ByVal DOSSIER As String)

        ' Single quotes are doubled so that the dossier code stays inside the SQL literal.
        SQL_EXERCICES = "SELECT _002_EXERCICES.* FROM _002_EXERCICES " & _
        "WHERE EXE_DOSSIER LIKE '" & Replace(DOSSIER, "'", "''") & "' ORDER BY EXE_DOSSIER ASC"
        DTS_EXERCICES = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL_EXERCICES, TABLE_EXERCICES)
        DTT_EXERCICES = DTS_EXERCICES.Tables(TABLE_EXERCICES)
        With cmbExerciceSource
            ' cmbExerciceSource.Text is the EXE_EXERCICE of the selected row and is used as the
            ' source exercise.
            .DataSource = DTT_EXERCICES
            .DisplayMember = "EXE_EXERCICE"
        End With
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim SUPPRESSION As Integer
        ' Answering No skips only the deletion. The copy still runs and adds to lines already in
        ' the destination quarter.
        If chkSupprimerAnciennes.Checked = True Then
            SUPPRESSION = MsgBox("Etes-vous sûr de vouloir supprimer les données que vous avez déjà saisies au trimestre : " _
                & My.Settings.lblExercice_En_Cours & "-" & TRIMESTRE_DESTINATION & " ?", MsgBoxStyle.YesNo)
            If SUPPRESSION = MsgBoxResult.Yes Then
                ' The deletion covers only the current dossier, exercise, quarter and annex.
                SUPPRIMER_DETAILS_TRIMESTRE(My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, TRIMESTRE_DESTINATION)
            End If
        End If
        DUPLIQUER_TRIMESTRE(My.Settings.lblCodeDossier, cmbExerciceSource.Text, cmbTrimestreSource.Text, My.Settings.lblExercice_En_Cours, TRIMESTRE_DESTINATION, chkImporterSansMontants.Checked)
    End Sub

    Private Sub SUPPRIMER_DETAILS_TRIMESTRE(ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal TRIMESTRE As String)
        Call SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, _
            TABLE_DETAILS_TRIMESTRE, "DET_DOSSIER", "=", DOSSIER, _
            "DET_EXERCICE", "=", EXERCICE, "DET_ANNEXE", "=", REGIME_DESTINATION, "DET_TRIMESTRE", "=", TRIMESTRE, _
            Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
    End Sub

    ''' <summary>
    ''' TRIMESTRE_DESTINATION here is the parameter, which hides the form field of the same name.
    ''' The caller passes the field's value.
    ''' </summary>
    Private Sub DUPLIQUER_TRIMESTRE(ByVal DOSSIER As String, ByVal EXERCICE_SOURCE As String, _
            ByVal TRIMESTRE_SOURCE As String, ByVal EXERCICE_DESTINATION As String, _
            ByVal TRIMESTRE_DESTINATION As String, ByVal SANS_MONTANT As Boolean)

        DTS_DETAILS_TRIMESTRES = DTS(My.Settings.lblPathMDB, TABLE_DETAILS_TRIMESTRE, _
        "DET_DOSSIER", "=", DOSSIER, "DET_EXERCICE", "=", EXERCICE_SOURCE, _
                "DET_ANNEXE", "=", REGIME_DESTINATION, "DET_TRIMESTRE", "=", TRIMESTRE_SOURCE, _
                Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)

        DTT_DETAILS_TRIMESTRES = DTS_DETAILS_TRIMESTRES.Tables(TABLE_DETAILS_TRIMESTRE)
        Dim NOMBRE_ENREG As Integer
        NOMBRE_ENREG = DTT_DETAILS_TRIMESTRES.Rows.Count
        ' If the source quarter is empty, any deletion chosen earlier has already happened and
        ' stays done. The form also stays open.
        If NOMBRE_ENREG < 1 Then
            MsgBox("Le trimestre source ne contient pas d'enregistrements")
            Exit Sub
        Else
            Dim i As Integer
            For i = 0 To NOMBRE_ENREG - 1

                Try
                    ProgressBar1.Value = i * 100 / NOMBRE_ENREG
                Catch
                End Try

                ' The copy runs on the UI thread, so the bar is repainted explicitly here.
                ProgressBar1.Refresh()
                DTR_DETAILS_TRIMESTRES = DTT_DETAILS_TRIMESTRES.Rows.Item(i)
                ' The destination set is reloaded for every source line, so each new row is built
                ' from that table's columns and saved through it one at a time.
                DTS_DETAILS_TRIMESTRES_DEST = DTS(My.Settings.lblPathMDB, TABLE_DETAILS_TRIMESTRE, _
                "DET_DOSSIER", "=", TRIMESTRE_SOURCE, _
                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
                DTT_DETAILS_TRIMESTRES_DEST = DTS_DETAILS_TRIMESTRES_DEST.Tables(TABLE_DETAILS_TRIMESTRE)
                DTR_DETAILS_TRIMESTRES_DEST = DTT_DETAILS_TRIMESTRES_DEST.NewRow
                DTR_DETAILS_TRIMESTRES_DEST("DET_DOSSIER") = DOSSIER
                DTR_DETAILS_TRIMESTRES_DEST("DET_EXERCICE") = EXERCICE_DESTINATION 'exercice_en_cours
                ' The source was filtered on REGIME_DESTINATION, so this copies that same annex
                ' value.
                DTR_DETAILS_TRIMESTRES_DEST("DET_ANNEXE") = DTR_DETAILS_TRIMESTRES("DET_ANNEXE")
                DTR_DETAILS_TRIMESTRES_DEST("DET_TRIMESTRE") = TRIMESTRE_DESTINATION
                DTR_DETAILS_TRIMESTRES_DEST("DET_NUM_ORDRE") = DTR_DETAILS_TRIMESTRES("DET_NUM_ORDRE")
                DTR_DETAILS_TRIMESTRES_DEST("DET_PAGE") = DTR_DETAILS_TRIMESTRES("DET_PAGE")
                DTR_DETAILS_TRIMESTRES_DEST("DET_NUM") = DTR_DETAILS_TRIMESTRES("DET_NUM")
                DTR_DETAILS_TRIMESTRES_DEST("DET_RALRENIA_SALARIE") = DTR_DETAILS_TRIMESTRES("DET_RALRENIA_SALARIE")
                DTR_DETAILS_TRIMESTRES_DEST("DET_RALRENIA_CLEF") = DTR_DETAILS_TRIMESTRES("DET_RALRENIA_CLEF")
                DTR_DETAILS_TRIMESTRES_DEST("DET_NOM_PRENOM") = DTR_DETAILS_TRIMESTRES("DET_NOM_PRENOM")
                DTR_DETAILS_TRIMESTRES_DEST("DET_CIN") = DTR_DETAILS_TRIMESTRES("DET_CIN")
                ' Without amounts, the identity fields are still copied, but the three gross
                ' salaries and the total become 0.
                If SANS_MONTANT = True Then
                    DTR_DETAILS_TRIMESTRES_DEST("DET_SAL_BRUT1") = 0
                    DTR_DETAILS_TRIMESTRES_DEST("DET_SAL_BRUT2") = 0
                    DTR_DETAILS_TRIMESTRES_DEST("DET_SAL_BRUT3") = 0
                    DTR_DETAILS_TRIMESTRES_DEST("DET_SAL_TOTAL") = 0
                Else
                    DTR_DETAILS_TRIMESTRES_DEST("DET_SAL_BRUT1") = DTR_DETAILS_TRIMESTRES("DET_SAL_BRUT1")
                    DTR_DETAILS_TRIMESTRES_DEST("DET_SAL_BRUT2") = DTR_DETAILS_TRIMESTRES("DET_SAL_BRUT2")
                    DTR_DETAILS_TRIMESTRES_DEST("DET_SAL_BRUT3") = DTR_DETAILS_TRIMESTRES("DET_SAL_BRUT3")
                    DTR_DETAILS_TRIMESTRES_DEST("DET_SAL_TOTAL") = DTR_DETAILS_TRIMESTRES("DET_SAL_TOTAL")
                End If
                DTR_DETAILS_TRIMESTRES_DEST("DET_NUM_INTERNE") = DTR_DETAILS_TRIMESTRES("DET_NUM_INTERNE")
                AJOUTER_ENREGISTREMENT_A_DATASET(DTR_DETAILS_TRIMESTRES_DEST, DTS_DETAILS_TRIMESTRES_DEST, _
                DTT_DETAILS_TRIMESTRES_DEST, My.Settings.lblPathMDB, TABLE_DETAILS_TRIMESTRE)

            Next
            MsgBox("Opération terminée avec succès !")
            ' The handler is called directly with no sender so the entry form reloads its lines
            ' before this form closes.
            frmSaisieTrimestre.cmbRégimePaie_SelectedIndexChanged(Nothing, Nothing)
            Me.Close()
        End If
    End Sub

    
End Class
