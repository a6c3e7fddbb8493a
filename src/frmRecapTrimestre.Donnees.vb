Imports System.Data.OleDb


Partial Public Class frmRecapTrimestre
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads the one quarter row keyed by dossier, exercice, annexe and trimestre into the form.
    ''' Each field sits in its own Try, so a null or non-convertible column leaves that control as
    ''' it was, and the remaining fields still load.
    ''' </summary>
    Private Sub REMPLIR_LES_CHAMPS_FORMULAIRE_DE_BDD(ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal ANNEXE As String, ByVal TRIMESTRE As String)

        ''''RECHERCHE ET AFFICHAGE DES DONNEES'''''


        ''''' ''' ''' ''' ''''''' ''''''' '''''''
        '''     DEBUT DE COLLECTE DONNEES   '''''
        ''''''' ''''''' ''' ''' ''' ''' ''' '''

        'RECHERCHER LES DETAILS
        '  ------SELECT------
        DTS_TRIMESTRES = ConnexionBDD.DTS _
            (My.Settings.lblPathMDB, TABLE_TRIMESTRE, _
             "TRM_DOSSIER", "=", DOSSIER, _
             "TRM_EXERCICE", "=", EXERCICE, _
             "TRM_ANNEXE", "=", ANNEXE, "TRM_TRIMESTRE", "=", TRIMESTRE)

        ' ' '  REMPLIR TABLEAU DES DETAILS ' en mémoire'
        DTT_TRIMESTRES = DTS_TRIMESTRES.Tables(TABLE_TRIMESTRE)

        '  -------RECUPERER LE NOMBRE DE LIGNES ------'
        Dim NBR_LIGNES_TRM As Integer = DTT_TRIMESTRES.Rows.Count

        ' The key should match at most one row. Zero or several rows only show a message, and
        ' every control keeps its current value.
        Select Case NBR_LIGNES_TRM

            Case Is = 1

                DTR_TRIMESTRES = DTT_TRIMESTRES.Rows(0)

                'ASSIETTE SECURITE
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtSécuritéAss.Text = CDbl(DTR_TRIMESTRES("TRM_ASSIETTE_SECURITE"))
                    ' Bases and amounts due are formatted with 3 as the argument; the rates below
                    ' use 2. Keep that split when adding fields. Headcounts get no formatting
                    ' call.
                    FORMATAGE_MONETAIRE(txtSécuritéAss, 3)

                Catch ex As Exception

                End Try

                'ASSIETTE ACCIDENT
                Try


                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtAccidentAss.Text = CDbl(DTR_TRIMESTRES("TRM_ASSIETTE_ACCIDENT"))
                    FORMATAGE_MONETAIRE(txtAccidentAss, 3)

                Catch ex As Exception

                End Try

                'TAUX SECURITE
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtSécuritéTaux.Text = CDbl(DTR_TRIMESTRES("TRM_TAUX_SECURITE"))
                    FORMATAGE_MONETAIRE(txtSécuritéTaux, 2)

                Catch ex As Exception

                End Try

                'TAUX ACCIDENT
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtAccidentTaux.Text = CDbl(DTR_TRIMESTRES("TRM_TAUX_ACCIDENT"))
                    FORMATAGE_MONETAIRE(txtAccidentTaux, 2)

                Catch ex As Exception

                End Try

                'SECURITE APAYER
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtSécuritéAPayer.Text = CDbl(DTR_TRIMESTRES("TRM_APAYER_SECURITE"))
                    FORMATAGE_MONETAIRE(txtSécuritéAPayer, 3)

                Catch ex As Exception

                End Try


                'ACCIDENT APAYER
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtAccidentAPayer.Text = CDbl(DTR_TRIMESTRES("TRM_APAYER_ACCIDENT"))
                    FORMATAGE_MONETAIRE(txtAccidentAPayer, 3)

                Catch ex As Exception

                End Try

                'PENALITES APAYER
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtPénalités.Text = CDbl(DTR_TRIMESTRES("TRM_APAYER_PENALITES"))
                    FORMATAGE_MONETAIRE(txtPénalités, 3)

                Catch ex As Exception

                End Try

                'TOTAL APAYER
                Try
                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtTotalAPayer.Text = CDbl(DTR_TRIMESTRES("TRM_APAYER_TOTAL"))
                    FORMATAGE_MONETAIRE(txtTotalAPayer, 3)


                Catch ex As Exception

                End Try

                'EFFECTIF TOTAL
                Try
                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtEffectifTotal.Text = CDbl(DTR_TRIMESTRES("TRM_EFFECTIF_TOTAL"))

                Catch ex As Exception

                End Try

                'EFFECTIF PERMANENT
                Try
                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtEffectifPermanent.Text = CDbl(DTR_TRIMESTRES("TRM_EFFECTIF_PERMANENT"))

                Catch ex As Exception

                End Try

                'EFFECTIF OCCASSIONNEL
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtEffectifOccasionnel.Text = CDbl(DTR_TRIMESTRES("TRM_EFFECTIF_OCCASIONNEL"))

                Catch ex As Exception

                End Try

                'MODE DE PAIEMENT
                Try
                    'SI ENREGISTRMT contenant tags, alors ramener
                    cmbModePaiement.SelectedIndex = cmbModePaiement.FindStringExact(DTR_TRIMESTRES("TRM_PAIEMENT_MODE").ToString)

                Catch ex As Exception

                End Try


                'CHEQUE NUMERO
                Try
                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtChèqueNum.Text = DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_NUM")

                Catch ex As Exception

                End Try

                'CHEQUE BANQUE
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtBanque.Text = DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_BQ")

                Catch ex As Exception

                End Try

                'CHEQUE DATE
                Try
                    'SI ENREGISTRMT contenant tags, alors ramener
                    dtpDateChèque.Text = CDate(DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_DATE"))

                Catch ex As Exception

                End Try

                'VIREMENT SUR COMPTE
                Try
                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtRIB.Text = DTR_TRIMESTRES("TRM_PAIEMENT_VIR_SUR")

                Catch ex As Exception

                End Try

                'PAIEMENT MANDAT NUM
                Try
                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtMandat.Text = DTR_TRIMESTRES("TRM_PAIEMENT_MANDAT_NUM")

                Catch ex As Exception

                End Try

                'FAIT A 
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtFaitA.Text = DTR_TRIMESTRES("TRM_FAIT_A")

                Catch ex As Exception

                End Try

                'FAIT LE
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    dtpFaitLe.Text = CDate(DTR_TRIMESTRES("TRM_FAIT_LE"))

                Catch ex As Exception

                End Try


                'OBSERVATIONS
                Try

                    'SI ENREGISTRMT contenant tags, alors ramener
                    txtObservations.Text = DTR_TRIMESTRES("TRM_OBSERVATIONS")

                Catch ex As Exception

                End Try

            Case Is = 0

                MsgBox("Aucun enregistrement trouvé.")

            Case Is > 1

                ' With several matching rows, none is shown, because there is no way to tell which
                ' one is current.
                MsgBox("Risque de doublons.")

        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds both bases and the headcounts from the employee detail rows of this quarter. The
    ''' first query counts one row per employee; the second sums DET_SAL_TOTAL for the same four
    ''' keys.
    ''' </summary>
    Private Sub RECALCULER_ASSIETTES_EFFECTIFS(ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal ANNEXE As String, ByVal TRIMESTRE As String)


        '' RECUPERER LES DETAILS POUR CALCULS'
        ' -------SELECT------
        DTS_DETAILS = ConnexionBDD.DTS _
            (My.Settings.lblPathMDB, "_003_DETAILS_ANNEXES", _
             "DET_DOSSIER", "=", DOSSIER, _
             "DET_EXERCICE", "=", EXERCICE, _
              "DET_ANNEXE", "=", ANNEXE, "DET_TRIMESTRE", _
             "=", TRIMESTRE)

        ' ' '  REMPLIR TABLEAU DES DETAILS ' en mémoire'
        DTT_DETAILS = DTS_DETAILS.Tables("_003_DETAILS_ANNEXES")

        '  -------RECUPERER LE NOMBRE DE LIGNES ------'
        Dim NBR_LIGNES_DTLS As Integer = DTT_DETAILS.Rows.Count


        'RECUPERATION DU CUMUL SALAIRES ET EFFECTIFS

        ' ' '  EXECUTER LA REQUETE SQL ( IL FAUT REFAIRE UN SELECT COMPLET '''

        ' SOMMER LES DETAILS
        Dim ssql As String = "SELECT DET_DOSSIER, DET_EXERCICE, DET_ANNEXE, DET_TRIMESTRE, Sum(DET_SAL_TOTAL) AS SOMME_TOTAL FROM _003_DETAILS_ANNEXES " & _
                            "GROUP BY DET_DOSSIER, DET_EXERCICE, DET_ANNEXE, DET_TRIMESTRE HAVING DET_DOSSIER LIKE '" & Replace(DOSSIER, "'", "''") & "' AND DET_EXERCICE LIKE '" & Replace(EXERCICE, "'", "''") & "' AND DET_ANNEXE LIKE '" & Replace(ANNEXE, "'", "''") & "' AND DET_TRIMESTRE LIKE '" & Replace(TRIMESTRE, "'", "''") & "'"

        '---------------------------------------------------------------------------------'
        '---------------------- DEBUT DE PREPARATION DES DONNEES '---------------------'

        ' lancer la requête'
        DTS_RECAPS = ConnexionBDD.DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, ssql, "_003_DETAILS_ANNEXES")
        ' ' '  REMPLIR TABLEAU DES DETAILS ' en mémoire	'
        DTT_RECAPS = DTS_RECAPS.Tables("_003_DETAILS_ANNEXES")
        '  -------RECUPERER LE NOMBRE DE LIGNES ------'
        Dim NBR_LIGNES_RECAPS As Integer = DTT_RECAPS.Rows.Count
        ' If the grouped query returns no row, Rows(0) throws and both bases fall back to 0 in the
        ' outer Catch.
        Try
            'CONTINUER SI AU MOINS UN ENREGISTRMT SINON NEXT'
            DTR_RECAPS = DTT_RECAPS.Rows(0)
            'ASSIETTES POUR SECU ET ACC'
            Dim dblASSIETTE As Double
            '-----------------------DOUBLES-----------------------------------'
            'CALCUL DES ASSIETTES '
            Try
                ' A null SUM, with every DET_SAL_TOTAL null, fails here. The message is shown and
                ' dblASSIETTE keeps its Double default of 0.
                dblASSIETTE = DTR_RECAPS("SOMME_TOTAL")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' Security and accident share one base. For example, detail totals of 1000, 1500 and
            ' 2500 give 5000 in both boxes.
            txtSécuritéAss.Text = dblASSIETTE
            txtAccidentAss.Text = dblASSIETTE


        Catch ex As Exception
            Dim dblParDEFAUT As Double = 0.0
            txtSécuritéAss.Text = dblParDEFAUT
            txtAccidentAss.Text = dblParDEFAUT

        End Try


        '' EFFECTIF TOTAL ' LES EFFECTIFS PERMANENTS SONT AU NOMBRE DE CHAQUE SALARIE
        txtEffectifTotal.Text = NBR_LIGNES_DTLS
        ' Every detail row counts as a permanent employee, so permanent equals total and
        ' occasional is always 0. With the three rows above, the counts are 3, 3 and 0.
        txtEffectifPermanent.Text = NBR_LIGNES_DTLS
        ' LES EFFECTIFS OCCASIONNELS SONT FIXÉS A 0
        txtEffectifOccasionnel.Text = 0.0

    End Sub

    ''' <summary>
    ''' Copies the scheme's two rates into the form. A rate that cannot be converted shows as 0.
    ''' </summary>
    Private Sub RECHERCHER_LES_TAUX_REGIME(ByVal DOSSIER As String, ByVal REGIME_ID As String)

        ' -------SELECT------

        DTS_REGIME = ConnexionBDD.DTS _
        (My.Settings.lblPathMDB, TABLE_REGIME, _
         "RGM_DOSSIER", "=", DOSSIER, _
         "RGM_ID_REGIME", "=", REGIME_ID)


        ' ' '  REMPLIR TABLEAU DES DETAILS ' en mémoire'
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)


        '  -------RECUPERER LE NOMBRE DE LIGNES ------'
        Dim NBR_LIGNES_DTLS As Integer = DTT_REGIME.Rows.Count


        ' REMPLIR LES CHAMPS DU FORMULAIRE AVEC LES DETAILS ENREGISTRES DANS LA TABLE'


        Select Case NBR_LIGNES_DTLS

            Case Is = 1


                DTR_REGIME = DTT_REGIME.Rows(0)


                ' SÉCU TAUX
                Try

                    txtSécuritéTaux.Text = CDbl(DTR_REGIME("RGM_TAUX_SECURITE"))

                Catch ex As Exception
                    txtSécuritéTaux.Text = 0

                End Try

                ' ACC TAUX
                Try
                    txtAccidentTaux.Text = CDbl(DTR_REGIME("RGM_TAUX_ACCIDENT"))

                Catch ex As Exception
                    txtAccidentTaux.Text = 0
                End Try



            ' With no row or with several rows, the rate boxes keep whatever they held before.
            Case Is = 0

                MsgBox("Enregistrement introuvable dans la table des REGIMES de Paie.")


            Case Is > 1

                MsgBox("Risque de doublons dans la Table des REGIMES de Paie.")

        End Select


    End Sub

    ''' <summary>
    ''' Writes the quarter row: an update when one row matches, an insert when none does, and
    ''' nothing when several match. Each numeric text box must hold text CDbl accepts. Otherwise an
    ''' exception is raised before anything is written.
    ''' </summary>
    Private Sub ENREGISTRER_CETTE_LIGNE(ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal ANNEXE As String, ByVal TRIMESTRE As String)

        'RECHERCHER LES DETAILS
        '  ------SELECT------
        DTS_TRIMESTRES = ConnexionBDD.DTS _
            (My.Settings.lblPathMDB, TABLE_TRIMESTRE, _
             "TRM_DOSSIER", "=", DOSSIER, _
             "TRM_EXERCICE", "=", EXERCICE, _
             "TRM_ANNEXE", "=", ANNEXE, "TRM_TRIMESTRE", "=", TRIMESTRE)

        ' ' '  REMPLIR TABLEAU DES DETAILS ' en mémoire'
        DTT_TRIMESTRES = DTS_TRIMESTRES.Tables(TABLE_TRIMESTRE)

        '  -------RECUPERER LE NOMBRE DE LIGNES ------'
        Dim NBR_LIGNES_TRM As Integer = DTT_TRIMESTRES.Rows.Count

        Select Case NBR_LIGNES_TRM

            Case Is = 1

                DTR_TRIMESTRES = DTT_TRIMESTRES.Rows(0)


                'CHAMPS CLES POUR CONSERVTION INVARIABLE
                DTR_TRIMESTRES("TRM_DOSSIER") = DOSSIER
                ' The key columns are rewritten with the same values the row was selected by, so
                ' the row keeps its key.
                DTR_TRIMESTRES("TRM_EXERCICE") = EXERCICE
                DTR_TRIMESTRES("TRM_ANNEXE") = ANNEXE
                ' Every later field is read back from the controls. TRM_APAYER_COTISATION has no
                ' box of its own and is rebuilt from the two amounts due, e.g. 120.500 + 30.250 =
                ' 150.750. TRM_APAYER_TOTAL is stored as typed, not recomputed here.
                DTR_TRIMESTRES("TRM_TRIMESTRE") = TRIMESTRE

                'ASSIETTE SECURITE DOUBLE
                DTR_TRIMESTRES("TRM_ASSIETTE_SECURITE") = CDbl(txtSécuritéAss.Text)

                'ASSIETTE ACCIDENT DOUBLE
                DTR_TRIMESTRES("TRM_ASSIETTE_ACCIDENT") = CDbl(txtAccidentAss.Text)

                'TAUX SECURITE DOUBLE
                DTR_TRIMESTRES("TRM_TAUX_SECURITE") = CDbl(txtSécuritéTaux.Text)

                'TAUX ACCIDENT DOUBLE
                DTR_TRIMESTRES("TRM_TAUX_ACCIDENT") = CDbl(txtAccidentTaux.Text)

                'SECURITE APAYER DOUBLE
                DTR_TRIMESTRES("TRM_APAYER_SECURITE") = CDbl(txtSécuritéAPayer.Text)

                'ACCIDENT APAYER DOUBLE
                DTR_TRIMESTRES("TRM_APAYER_ACCIDENT") = CDbl(txtAccidentAPayer.Text)

                'COTISATION APAYER DOUBLE (à partir du trimestre 4 afin de simplifier annexe 2)
                'via recopie secu et acc'
                DTR_TRIMESTRES("TRM_APAYER_COTISATION") = CDbl(txtSécuritéAPayer.Text) + CDbl(txtAccidentAPayer.Text)


                'PENALITES APAYER DOUBLE
                DTR_TRIMESTRES("TRM_APAYER_PENALITES") = CDbl(txtPénalités.Text)

                'TOTAL APAYER DOUBLE
                DTR_TRIMESTRES("TRM_APAYER_TOTAL") = CDbl(txtTotalAPayer.Text)

                'EFFECTIF PERMANENT DOUBLE
                DTR_TRIMESTRES("TRM_EFFECTIF_PERMANENT") = CDbl(txtEffectifPermanent.Text)

                'EFFECTIF OCCASSIONNEL DOUBLE
                DTR_TRIMESTRES("TRM_EFFECTIF_OCCASIONNEL") = CDbl(txtEffectifOccasionnel.Text)

                'EFFECTIF TOTAL DOUBLE
                DTR_TRIMESTRES("TRM_EFFECTIF_TOTAL") = CDbl(txtEffectifTotal.Text)

                'MODE PAIEMENT TEXTE
                DTR_TRIMESTRES("TRM_PAIEMENT_MODE") = cmbModePaiement.Text

                'CHEQUE NUM TEXT
                DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_NUM") = txtChèqueNum.Text

                'CHEQUE BQ TEXT
                DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_BQ") = txtBanque.Text

                'CHEQUE DATE DATE
                DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_DATE") = dtpDateChèque.Value

                'RIB TEXTE
                DTR_TRIMESTRES("TRM_PAIEMENT_VIR_SUR") = txtRIB.Text

                'MANDAT NUM TEXTE
                DTR_TRIMESTRES("TRM_PAIEMENT_MANDAT_NUM") = txtMandat.Text

                'FAIT A TEXTE
                DTR_TRIMESTRES("TRM_FAIT_A") = txtFaitA.Text

                'FAIT LE DATE
                DTR_TRIMESTRES("TRM_FAIT_LE") = dtpFaitLe.Value

                'OBSERVATION TEXTE
                DTR_TRIMESTRES("TRM_OBSERVATIONS") = txtObservations.Text



                'enregistrer les données''''

                ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET _
                (DTR_TRIMESTRES, DTS_TRIMESTRES, _
                 DTT_TRIMESTRES, _
                 My.Settings.lblPathMDB, TABLE_TRIMESTRE)


            ' A new row gets exactly the same columns as the update branch. Both lists must be
            ' changed together.
            Case Is = 0

                ''''NOUVEL ENREGISTREMENT''''

                DTR_TRIMESTRES = DTT_TRIMESTRES.NewRow

                'CHAMPS CLES POUR CONSERVTION INVARIABLE
                DTR_TRIMESTRES("TRM_DOSSIER") = DOSSIER
                DTR_TRIMESTRES("TRM_EXERCICE") = EXERCICE
                DTR_TRIMESTRES("TRM_ANNEXE") = ANNEXE
                DTR_TRIMESTRES("TRM_TRIMESTRE") = TRIMESTRE

                'ASSIETTE SECURITE DOUBLE
                DTR_TRIMESTRES("TRM_ASSIETTE_SECURITE") = CDbl(txtSécuritéAss.Text)

                'ASSIETTE ACCIDENT DOUBLE
                DTR_TRIMESTRES("TRM_ASSIETTE_ACCIDENT") = CDbl(txtAccidentAss.Text)

                'TAUX SECURITE DOUBLE
                DTR_TRIMESTRES("TRM_TAUX_SECURITE") = CDbl(txtSécuritéTaux.Text)

                'TAUX ACCIDENT DOUBLE
                DTR_TRIMESTRES("TRM_TAUX_ACCIDENT") = CDbl(txtAccidentTaux.Text)

                'SECURITE APAYER DOUBLE
                DTR_TRIMESTRES("TRM_APAYER_SECURITE") = CDbl(txtSécuritéAPayer.Text)

                'ACCIDENT APAYER DOUBLE
                DTR_TRIMESTRES("TRM_APAYER_ACCIDENT") = CDbl(txtAccidentAPayer.Text)

                'COTISATION APAYER DOUBLE (à partir du trimestre 4 afin de simplifier annexe 2)
                'via recopie secu et acc'
                DTR_TRIMESTRES("TRM_APAYER_COTISATION") = CDbl(txtSécuritéAPayer.Text) + CDbl(txtAccidentAPayer.Text)

                'PENALITES APAYER DOUBLE
                DTR_TRIMESTRES("TRM_APAYER_PENALITES") = CDbl(txtPénalités.Text)

                'TOTAL APAYER DOUBLE
                DTR_TRIMESTRES("TRM_APAYER_TOTAL") = CDbl(txtTotalAPayer.Text)

                'EFFECTIF PERMANENT DOUBLE
                DTR_TRIMESTRES("TRM_EFFECTIF_PERMANENT") = CDbl(txtEffectifPermanent.Text)

                'EFFECTIF OCCASSIONNEL DOUBLE
                DTR_TRIMESTRES("TRM_EFFECTIF_OCCASIONNEL") = CDbl(txtEffectifOccasionnel.Text)

                'EFFECTIF TOTAL DOUBLE
                DTR_TRIMESTRES("TRM_EFFECTIF_TOTAL") = CDbl(txtEffectifTotal.Text)

                'MODE PAIEMENT TEXTE
                DTR_TRIMESTRES("TRM_PAIEMENT_MODE") = cmbModePaiement.Text

                'CHEQUE NUM TEXT
                DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_NUM") = txtChèqueNum.Text

                'CHEQUE BQ TEXT
                DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_BQ") = txtBanque.Text

                'CHEQUE DATE DATE
                DTR_TRIMESTRES("TRM_PAIEMENT_CHQ_DATE") = dtpDateChèque.Value

                'RIB TEXTE
                DTR_TRIMESTRES("TRM_PAIEMENT_VIR_SUR") = txtRIB.Text

                'MANDAT NUM TEXTE
                DTR_TRIMESTRES("TRM_PAIEMENT_MANDAT_NUM") = txtMandat.Text

                'FAIT A TEXTE
                DTR_TRIMESTRES("TRM_FAIT_A") = txtFaitA.Text

                'FAIT LE DATE
                DTR_TRIMESTRES("TRM_FAIT_LE") = dtpFaitLe.Value

                'OBSERVATION TEXTE
                DTR_TRIMESTRES("TRM_OBSERVATIONS") = txtObservations.Text


                ' The row is filled before it is handed over to be added.
                ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET _
                      (DTR_TRIMESTRES, DTS_TRIMESTRES,
                       DTT_TRIMESTRES,
                       My.Settings.lblPathMDB, TABLE_TRIMESTRE)

            ' Nothing is written to the quarter table here, but the code after the Select still
            ' runs.
            Case Is > 1

                MsgBox("Risque de doublons.")

        End Select


        'IL FAUT CHANGER LE TAUX DANS LE DETAIL DE LA LIGNE DU REGIME DANS LA TABLE DES REGIMES PAIE '
        'dossier , regime_id, taux_secu, taux_acc'
        'ENREGISTRER QU'UNE LIGNE DU REGIME'

        btnEnregistrer.Enabled = False

        ' This runs in all three cases above, so the scheme rates are updated even when the
        ' quarter row was not written. The rates are converted again from the boxes. The save
        ' button is already disabled, so an exception here leaves it disabled. The dossier and
        ' scheme id are the same ones the button passes, which lets RECHERCHER_LES_TAUX_REGIME
        ' return these rates on the next load.
        METTRE_A_JOURS_TAUX_REGIME(My.Settings.lblCodeDossier, cmbRégimePaie.Text, CDbl(txtSécuritéTaux.Text), CDbl(txtAccidentTaux.Text))

    End Sub

    Private Sub btnEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrer.Click
        ' The annexe key of the quarter row is the selected pay scheme id. The quarter comes from
        ' the form's TRIMESTRE member.
        ENREGISTRER_CETTE_LIGNE(My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, cmbRégimePaie.Text, TRIMESTRE)
    End Sub

    ''' <summary>
    ''' Overwrites the two rates of one scheme row. Zero or several matches only show a message and
    ''' write nothing.
    ''' </summary>
    Private Sub METTRE_A_JOURS_TAUX_REGIME(ByVal DOSSIER As String, ByVal REGIME_ID As String, ByVal TX_SECURITE As Double, ByVal TX_ACCIDENT As Double)

        ' -------SELECT------

        DTS_REGIME = ConnexionBDD.DTS _
        (My.Settings.lblPathMDB, TABLE_REGIME, _
         "RGM_DOSSIER", "=", DOSSIER, _
         "RGM_ID_REGIME", "=", REGIME_ID)


        ' ' '  REMPLIR TABLEAU DES DETAILS ' en mémoire'
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)


        '  -------RECUPERER LE NOMBRE DE LIGNES ------'
        Dim NBR_LIGNES As Integer = DTT_REGIME.Rows.Count


        Select Case NBR_LIGNES

            Case Is = 1


                DTR_REGIME = DTT_REGIME.Rows(0)

                ' TOUT POUR MODIFIER '''
                DTR_REGIME("RGM_DOSSIER") = DOSSIER
                ' Dossier and id are reassigned their matched values, so only the two rates
                ' actually change.
                DTR_REGIME("RGM_ID_REGIME") = REGIME_ID
                DTR_REGIME("RGM_TAUX_SECURITE") = TX_SECURITE
                DTR_REGIME("RGM_TAUX_ACCIDENT") = TX_ACCIDENT


                'enregistrer les données''''

                ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET _
                (DTR_REGIME, DTS_REGIME, _
                 DTT_REGIME, _
                 My.Settings.lblPathMDB, TABLE_REGIME)


            Case Is = 0

                MsgBox("Code dossier introuvable dans Table 'REGIMES'")

            Case Is > 1

                MsgBox("Risque de doublons dans Table 'REGIMES'")

        End Select


    End Sub


    ' SAISIES DE DOUBLES POUR TOUS LES TEXTBOXES'
    Private Sub txtSécuritéAss_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSécuritéAss.KeyPress
        ' Keystrokes for these boxes go through SAISIE_DOUBLE, which receives the box itself as
        ' well as the event.
        SAISIE_DOUBLE(sender, e, txtSécuritéAss)
    End Sub


    Private Sub txtSécuritéAPayer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSécuritéAPayer.KeyPress
        SAISIE_DOUBLE(sender, e, txtSécuritéAPayer)
    End Sub

    Private Sub txtSécuritéTaux_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSécuritéTaux.KeyPress
        SAISIE_DOUBLE(sender, e, txtSécuritéTaux)
    End Sub

End Class
