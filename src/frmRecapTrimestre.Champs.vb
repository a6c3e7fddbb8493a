' Drives the data-entry side of the quarterly recap window: it filters keystrokes and reformats
' boxes on leaving them, and it recomputes the dependent figures as the user types. A change to a
' base or a rate sets the matching amount due (base × rate / 100), and that change in turn raises
' the handler that sets the total (social security + work accidents + penalties). Permanent and
' occasional headcounts are kept summing to the total headcount, each side briefly unhooking the
' other's handler to avoid a loop. Any edit to a watched box enables btnEnregistrer, which serves
' as the unsaved-changes flag read before previewing the report. Changing the regime reloads the
' label and the fields and then clears that flag. Context-menu commands act on the text box that
' last received focus, held in _TEXTBOX_SOURCE_CONTROL.
Option Explicit On

Partial Public Class frmRecapTrimestre
    Inherits System.Windows.Forms.Form

#Region "Déclarations des Variables"
    '*** Dossier Variables ***

    '*** Table _002_REGIMES ***

#End Region

#Region "Déclarations des Champs"
#End Region

#Region "Déclarations des Contrôles"
#End Region

#Region "CONTROLES DE SAISIE"
    ''' <summary>
    ''' Each numeric KeyPress handler hands the key event and its own box to SAISIE_DOUBLE, so the
    ''' filtering for every amount, rate and headcount box lives in that one helper; the handlers
    ''' below differ only in the box they pass.
    ''' </summary>
    Private Sub txtTotalAPayer_KeyPress( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtTotalAPayer.KeyPress
        ' *** Appel de la Procédure "Controle_saisie_CDBL" du MODULE "Controle_saisie_CDBL.vb"
        SAISIE_DOUBLE(sender, e, txtTotalAPayer)
    End Sub
    Private Sub txtAccidentAPayer_KeyPress( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtAccidentAPayer.KeyPress
        ' *** Appel de la Procédure "Controle_saisie_CDBL" du MODULE "Controle_saisie_CDBL.vb"
        SAISIE_DOUBLE(sender, e, txtAccidentAPayer)
    End Sub
    Private Sub txtAccidentAss_KeyPress( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtAccidentAss.KeyPress
        ' *** Appel de la Procédure "Controle_saisie_CDBL" du MODULE "Controle_saisie_CDBL.vb"
        SAISIE_DOUBLE(sender, e, txtAccidentAss)
    End Sub
    Private Sub txtAccidentTaux_KeyPress( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtAccidentTaux.KeyPress
        ' *** Appel de la Procédure "Controle_saisie_CDBL" du MODULE "Controle_saisie_CDBL.vb"
        SAISIE_DOUBLE(sender, e, txtAccidentTaux)
    End Sub
    Private Sub txtEffectifOccasionnel_KeyPress( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtEffectifOccasionnel.KeyPress
        ' *** Appel de la Procédure "Controle_saisie_CDBL" du MODULE "Controle_saisie_CDBL.vb"
        SAISIE_DOUBLE(sender, e, txtEffectifOccasionnel)
    End Sub
    Private Sub txtEffectifPermanent_KeyPress( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtEffectifPermanent.KeyPress
        ' *** Appel de la Procédure "Controle_saisie_CDBL" du MODULE "Controle_saisie_CDBL.vb"
        SAISIE_DOUBLE(sender, e, txtEffectifPermanent)
    End Sub
    Private Sub txtEffectifTotal_KeyPress( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtEffectifTotal.KeyPress
        ' *** Appel de la Procédure "Controle_saisie_CDBL" du MODULE "Controle_saisie_CDBL.vb"
        SAISIE_DOUBLE(sender, e, txtEffectifTotal)
    End Sub
#End Region

#Region "FORMAT COMMA"
    '*** txtSécuritéAss ***
    Private Sub txtSécuritéAss_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtSécuritéAss.Leave
        ' *** Controle de saisie et formatage du montant ***
        FORMATAGE_MONETAIRE(txtSécuritéAss, 3)
    End Sub
    '*** txtSécuritéAPayer ***
    Private Sub txtSécuritéAPayer_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtSécuritéAPayer.Leave
        ' *** Controle de saisie et formatage du montant ***
        FORMATAGE_MONETAIRE(txtSécuritéAPayer, 3)
    End Sub
    '*** txtSécuritéTaux ***
    Private Sub txtSécuritéTaux_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtSécuritéTaux.Leave
        ' *** Controle de saisie et formatage du montant ***
        FORMATAGE_MONETAIRE(txtSécuritéTaux, 2)
    End Sub
    '*** txtTotalAPayer ***
    Private Sub txtTotalAPayer_Leave( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
            Handles txtTotalAPayer.Leave
        ' *** Controle de saisie et formatage du montant ***
        FORMATAGE_MONETAIRE(txtTotalAPayer, 3)
    End Sub
    '*** txtAccidentAPayer ***
    Private Sub txtAccidentAPayer_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtAccidentAPayer.Leave
        ' *** Controle de saisie et formatage du montant ***
        FORMATAGE_MONETAIRE(txtAccidentAPayer, 3)
    End Sub
    '*** txtAccidentAss ***
    Private Sub txtAccidentAss_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtAccidentAss.Leave
        ' *** Controle de saisie et formatage du montant ***
        FORMATAGE_MONETAIRE(txtAccidentAss, 3)
    End Sub
    '*** txtAccidentTaux ***
    Private Sub txtAccidentTaux_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtAccidentTaux.Leave
        ' *** Controle de saisie et formatage du montant ***
        FORMATAGE_MONETAIRE(txtAccidentTaux, 2)
    End Sub
    '*** txtEffectifOccasionnel ***
    Private Sub txtEffectifOccasionnel_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtEffectifOccasionnel.Leave
        ' *** Controle de saisie et formatage numerique ou entier ***
        FORMATAGE_MONETAIRE(txtEffectifOccasionnel, 0)
    End Sub
    '*** txtEffectifPermanent ***
    Private Sub txtEffectifPermanent_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtEffectifPermanent.Leave
        ' *** Controle de saisie et formatage numerique ou entier ***
        FORMATAGE_MONETAIRE(txtEffectifPermanent, 0)
    End Sub
    '*** txtEffectifTotal ***
    Private Sub txtEffectifTotal_Leave( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles txtEffectifTotal.Leave
        ' *** Controle de saisie et formatage numerique ou entier ***
        FORMATAGE_MONETAIRE(txtEffectifTotal, 0)
    End Sub
#End Region

#Region "METHODES DE SAISIE ALPHANUMERIQUES"
    ''' <summary>
    ''' Free-text boxes filter each key with SAISIE_ALPHANUM and, on Leave, replace their whole text
    ''' with the CONVERTIR_ALPHANUMERIQUE_ASCII result. The Leave pass also covers text that arrives
    ''' by pasting (including the context menu's COLLER), because pasted text does not go through
    ''' KeyPress.
    ''' </summary>
    Private Sub txtFaitA_KeyPress( _
                ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtFaitA.KeyPress
        ' *** Method to anter in this textbox only the characters of the character set
        SAISIE_ALPHANUM(sender, e, txtFaitA)
    End Sub
    Private Sub txtFaitA_Leave( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles txtFaitA.Leave
        ' *** REMOVE THE BAD CHARACTERS ***
        txtFaitA.Text = CONVERTIR_ALPHANUMERIQUE_ASCII(txtFaitA.Text)
    End Sub
    Private Sub txtObservations_KeyPress( _
                ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtObservations.KeyPress
        ' *** Method to anter in this textbox only the characters of the character set
        SAISIE_ALPHANUM(sender, e, txtObservations)
    End Sub
    Private Sub txtObservations_Leave( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles txtObservations.Leave
        ' *** REMOVE THE BAD CHARACTERS ***
        txtObservations.Text = CONVERTIR_ALPHANUMERIQUE_ASCII(txtObservations.Text)
    End Sub
    ''' <summary>
    ''' The bank-account box filters keys with the same helper as the numeric amount boxes, but its
    ''' Leave cleanup uses the variant without spaces rather than the one used for free text.
    ''' </summary>
    Private Sub txtRIB_KeyPress( _
                ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtRIB.KeyPress
        ' *** Method to anter in this textbox only the characters of the character set
        SAISIE_DOUBLE(sender, e, txtRIB)
    End Sub
    Private Sub txtRIB_Leave( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles txtRIB.Leave
        ' *** REMOVE THE BAD CHARACTERS ***
        txtRIB.Text = CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(txtRIB.Text)
    End Sub
    Private Sub txtBanque_KeyPress( _
                ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtBanque.KeyPress
        ' *** Method to anter in this textbox only the characters of the character set
        SAISIE_ALPHANUM(sender, e, txtBanque)
    End Sub
    Private Sub txtBanque_Leave( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles txtBanque.Leave
        ' *** REMOVE THE BAD CHARACTERS ***
        txtBanque.Text = CONVERTIR_ALPHANUMERIQUE_ASCII(txtBanque.Text)
    End Sub
    ''' <summary>
    ''' The cheque number follows the same pairing as txtRIB: numeric key filtering, then the
    ''' cleanup without spaces on Leave.
    ''' </summary>
    Private Sub txtChèqueNum_KeyPress( _
                ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtChèqueNum.KeyPress
        ' *** Method to anter in this textbox only the characters of the character set
        SAISIE_DOUBLE(sender, e, txtChèqueNum)
    End Sub
    Private Sub txtChèqueNum_Leave( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles txtChèqueNum.Leave
        ' *** REMOVE THE BAD CHARACTERS ***
        txtChèqueNum.Text = CONVERTIR_ALPHANUMERIQUE_ASCII_SANS_ESPACES(txtChèqueNum.Text)
    End Sub
    Private Sub txtMandat_KeyPress( _
                ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtMandat.KeyPress
        ' *** Method to anter in this textbox only the characters of the character set
        SAISIE_ALPHANUM(sender, e, txtMandat)
    End Sub
    Private Sub txtMandat_Leave( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles txtMandat.Leave
        ' *** REMOVE THE BAD CHARACTERS ***
        txtMandat.Text = CONVERTIR_ALPHANUMERIQUE_ASCII(txtMandat.Text)
    End Sub
#End Region

#Region "CALCULER_EFFECTIF_TOTAL"
    ''' <summary>
    ''' Keeps permanent + occasional = total when the permanent headcount is edited. Nothing happens
    ''' unless both the total and the permanent text parse, so empty or partial text such as ""
    ''' leaves the other box as it is.
    ''' </summary>
    Private Sub txtEffectifPermanent_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtEffectifPermanent.TextChanged
        Dim EFFECTIF_TOTAL#
        Dim EFFECTIF_PERMANENT#
        If Double.TryParse(txtEffectifTotal.Text, EFFECTIF_TOTAL) _
        And Double.TryParse(txtEffectifPermanent.Text, EFFECTIF_PERMANENT) Then
            ' A permanent count above the total is capped to the total. Writing the capped value
            ' raises this handler again, and that second pass takes the Else branch. Example:
            ' total 10, permanent typed 12, so the box becomes 10, then occasional becomes 0.
            If CDbl(txtEffectifPermanent.Text) > CDbl(txtEffectifTotal.Text) Then
                txtEffectifPermanent.Text = CDbl(txtEffectifTotal.Text)
            Else
                ' The occasional box's handler is detached while its text is written; otherwise it
                ' would recompute the permanent box and the two handlers would keep triggering
                ' each other. DETECTER_MODIFICATIONS stays attached through its Handles clause, so
                ' the save flag is still raised.
                RemoveHandler txtEffectifOccasionnel.TextChanged, AddressOf Me.txtEffectifOccasionnel_TextChanged
                ' The subtraction converts both Text strings to numbers. Example: total "10" and
                ' permanent "4" give occasional 6.
                txtEffectifOccasionnel.Text = txtEffectifTotal.Text - txtEffectifPermanent.Text
                AddHandler txtEffectifOccasionnel.TextChanged, AddressOf Me.txtEffectifOccasionnel_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the permanent-headcount handler: an occasional count above the total is capped to
    ''' it, and otherwise the permanent count becomes total minus occasional. Example: total 10 and
    ''' occasional 3 give permanent 7.
    ''' </summary>
    Private Sub txtEffectifOccasionnel_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtEffectifOccasionnel.TextChanged
        Dim EFFECTIF_OCCASIONNEL#
        Dim EFFECTIF_TOTAL#
        If Double.TryParse(txtEffectifOccasionnel.Text, EFFECTIF_OCCASIONNEL) _
        And Double.TryParse(txtEffectifTotal.Text, EFFECTIF_TOTAL) Then
            If CDbl(txtEffectifOccasionnel.Text) > CDbl(txtEffectifTotal.Text) Then
                txtEffectifOccasionnel.Text = CDbl(txtEffectifTotal.Text)
            Else
                ' Detaching the permanent handler here stops the pair of TextChanged handlers from
                ' re-entering each other.
                RemoveHandler txtEffectifPermanent.TextChanged, AddressOf Me.txtEffectifPermanent_TextChanged
                txtEffectifPermanent.Text = txtEffectifTotal.Text - txtEffectifOccasionnel.Text
                AddHandler txtEffectifPermanent.TextChanged, AddressOf Me.txtEffectifPermanent_TextChanged
            End If
        End If
    End Sub
#End Region

#Region "CALCULER LA SECURITE SOCIALE"
    ''' <summary>
    ''' Social-security amount due = base × rate / 100, recomputed only when both boxes parse.
    ''' Example: base 1000 and rate 18.75 give 187.5, shown with three decimals. Writing
    ''' txtSécuritéAPayer raises its own TextChanged, which refreshes the total.
    ''' </summary>
    Private Sub txtSécuritéAss_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtSécuritéAss.TextChanged
        Dim SECURITE_ASSIETTE#
        Dim SECURITE_TAUX#
        If Double.TryParse(txtSécuritéAss.Text, SECURITE_ASSIETTE) _
        And Double.TryParse(txtSécuritéTaux.Text, SECURITE_TAUX) Then
            txtSécuritéAPayer.Text = _
                    Format( _
                            CDbl(txtSécuritéAss.Text) _
                            * CDbl(txtSécuritéTaux.Text) _
                            / 100 _
                            , "# ##0.000")
        End If
    End Sub
    ''' <summary>
    ''' Same formula as the base handler, so the amount due follows edits to either the base or the
    ''' rate.
    ''' </summary>
    Private Sub txtSécuritéTaux_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtSécuritéTaux.TextChanged
        Dim SECURITE_ASSIETTE#
        Dim SECURITE_TAUX#
        If Double.TryParse(txtSécuritéAss.Text, SECURITE_ASSIETTE) _
        And Double.TryParse(txtSécuritéTaux.Text, SECURITE_TAUX) Then
            txtSécuritéAPayer.Text = _
                    Format( _
                            CDbl(txtSécuritéAss.Text) _
                            * CDbl(txtSécuritéTaux.Text) _
                            / 100 _
                            , "# ##0.000")
        End If
    End Sub
#End Region

#Region "CALCULER_LES_ACCIDENTS_DU_TRAVAIL"
    ''' <summary>
    ''' Work-accident amount due = base × rate / 100. Example: base 2000 and rate 1.5 give 30, shown
    ''' with three decimals. Setting txtAccidentAPayer chains on to the total handler.
    ''' </summary>
    Private Sub txtAccidentAss_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtAccidentAss.TextChanged
        Dim ACCIDENT_ASSIETTE#
        Dim ACCIDENT_TAUX#
        If Double.TryParse(txtAccidentAss.Text, ACCIDENT_ASSIETTE) _
        And Double.TryParse(txtAccidentTaux.Text, ACCIDENT_TAUX) Then
            txtAccidentAPayer.Text = _
                    Format( _
                            CDbl(txtAccidentAss.Text) _
                            * CDbl(txtAccidentTaux.Text) _
                            / 100 _
                            , "# ##0.000")
        End If
    End Sub
    ''' <summary>
    ''' Rate-side twin of the work-accident base handler, so either input updates the amount due.
    ''' </summary>
    Private Sub txtAccidentTaux_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtAccidentTaux.TextChanged
        Dim ACCIDENT_ASSIETTE#
        Dim ACCIDENT_TAUX#
        If Double.TryParse(txtAccidentAss.Text, ACCIDENT_ASSIETTE) _
        And Double.TryParse(txtAccidentTaux.Text, ACCIDENT_TAUX) Then
            txtAccidentAPayer.Text = _
                    Format( _
                            CDbl(txtAccidentAss.Text) _
                            * CDbl(txtAccidentTaux.Text) _
                            / 100 _
                            , "# ##0.000")
        End If
    End Sub
#End Region

#Region "CALCULER_LE_TOTAL_A_PAYER"
    ''' <summary>
    ''' Total = social security + work accidents + penalties. It is only written when all three
    ''' boxes parse, so an empty penalties box holds the total back; a new regime resets penalties
    ''' to "0" for this reason. Example: 187.5 + 30 + 0 = 217.5.
    ''' </summary>
    Private Sub txtSécuritéAPayer_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtSécuritéAPayer.TextChanged
        Dim SECURITE#
        Dim ACCIDENT#
        Dim PENALITE#
        If Double.TryParse(txtSécuritéAPayer.Text, SECURITE) _
        And Double.TryParse(txtAccidentAPayer.Text, ACCIDENT) _
        And Double.TryParse(txtPénalités.Text, PENALITE) Then
            txtTotalAPayer.Text = _
                Format( _
                        CDbl(txtSécuritéAPayer.Text) _
                        + CDbl(txtAccidentAPayer.Text) _
                        + CDbl(txtPénalités.Text), "# ##0.000")
        End If
    End Sub
    ''' <summary>
    ''' Same total formula, fired when the work-accident amount changes.
    ''' </summary>
    Private Sub txtAccidentAPayer_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtAccidentAPayer.TextChanged
        Dim SECURITE#
        Dim ACCIDENT#
        Dim PENALITE#
        If Double.TryParse(txtSécuritéAPayer.Text, SECURITE) _
        And Double.TryParse(txtAccidentAPayer.Text, ACCIDENT) _
        And Double.TryParse(txtPénalités.Text, PENALITE) Then
            txtTotalAPayer.Text = _
                Format( _
                        CDbl(txtSécuritéAPayer.Text) _
                        + CDbl(txtAccidentAPayer.Text) _
                        + CDbl(txtPénalités.Text), "# ##0.000")
        End If
    End Sub
#End Region

#Region "METHODES_GENERATION_ETATS"
    ''' <summary>
    ''' Closes the window without checking the unsaved-changes flag; only the preview warns about
    ''' it.
    ''' </summary>
    Private Sub btnAnnuler_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
        Handles btnAnnuler.Click
        Me.Close()
    End Sub
    Private Sub btnApercu_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
        Handles btnApercu.Click
        ' An enabled save button means a watched box changed since the last regime load cleared
        ' the flag. The warning is informational only: the preview goes ahead either way.
        If btnEnregistrer.Enabled = True Then
            MsgBox("N'oubliez pas de cliquer sur Enregistrer pour que les modifications " _
                    & vbCrLf _
                    & "soient prises en compte dans l'Etat qui suit.")
        End If

        ' The quarter and regime are passed to the report form before Show, so it opens on the
        ' same selection as this form. One already open is closed first, so that its Load runs again.
        frmEtatRecap.Close()
        frmEtatRecap.TRIMESTRE = TRIMESTRE
        frmEtatRecap.REGIME = cmbRégimePaie.Text

        frmEtatRecap.Show()
    End Sub
#End Region

#Region "METHODES_CHANGEMENT_DE_REGIME"
    ''' <summary>
    ''' Regime changes run in this order: label lookup, field load (saved row or defaults), then
    ''' clearing the save flag.
    ''' </summary>
    Private Sub cmbRégimePaie_SelectedIndexChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles cmbRégimePaie.SelectedIndexChanged

        MODIFIER_LABEL_REGIME(cmbRégimePaie.Text)

        ' The dossier and fiscal year come from application settings, the regime from the combo's
        ' text and the quarter from the form's TRIMESTRE value.
        REAGIR_AU_CHANGEMENT_DE_REGIME(My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, cmbRégimePaie.Text, TRIMESTRE)

        ' The save flag is cleared once the fields for the new regime are loaded, since filling them sets it.
        btnEnregistrer.Enabled = False
    End Sub
    ''' <summary>
    ''' Looks up the regime by dossier and regime ID through DTS and leaves the result in the
    ''' form-level DTS_REGIME, DTT_REGIME and DTR_REGIME, which REMPLIR_COMBOBOX_REGIMES also
    ''' overwrites.
    ''' </summary>
    Private Sub MODIFIER_LABEL_REGIME( _
            ByVal REGIME_ID As String)

        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, "RGM_ID_REGIME", "=", REGIME_ID, _
                         Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                         False, Nothing, Nothing, False)
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)
        ' No match shows a prompt in the label. A single match shows its RGM_ID_INTITULE. Two or
        ' more matches only show a message and leave the label with its previous text.
        Select Case DTT_REGIME.Rows.Count
            Case 0
                lblRégimePaie.Text = "Choisissez un Régime de Paie : Normale, SIVP, Karama, ..."
            Case 1
                DTR_REGIME = DTT_REGIME.Rows(0)
                lblRégimePaie.Text = DTR_REGIME("RGM_ID_INTITULE")
            Case Else
                MsgBox("Risque de doublons dans la liste des Régimes de Paie.")
        End Select
    End Sub
    ''' <summary>
    ''' Adds the RGM_ID_REGIME of every regime row of the current dossier to the combo, in the order
    ''' DTS returns them. The list is appended to, not cleared first; an empty result adds nothing.
    ''' </summary>
    Private Sub REMPLIR_COMBOBOX_REGIMES()

        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, _
                         Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
                         False, Nothing, Nothing, False)
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)

        For i As Integer = 0 To DTT_REGIME.Rows.Count - 1
            DTR_REGIME = DTT_REGIME.Rows(i)
            cmbRégimePaie.Items.Add(DTR_REGIME("RGM_ID_REGIME"))
        Next

    End Sub
    ''' <summary>
    ''' The TRIMESTRE parameter hides the form's field of the same name inside this method.
    ''' NOUVEL_ENREGISTREMENT decides the branch: True means no row is stored yet for this dossier,
    ''' year, regime and quarter, and any other result loads the stored row.
    ''' </summary>
    Private Sub REAGIR_AU_CHANGEMENT_DE_REGIME( _
            ByVal DOSSIER As String, _
            ByVal EXERCICE As String, _
            ByVal REGIME As String, _
            ByVal TRIMESTRE As String)
        ' *** 1. 1er Cas d'Intéret : Pas d'enregistrement des informations déjà : récupérer les valeurs par défaut
        Select Case NOUVEL_ENREGISTREMENT(DOSSIER, EXERCICE, REGIME, TRIMESTRE)
            ' A new row starts from reset user inputs and then goes through the same recalculation
            ' as the ACTUALISER button, which also stores it.
            Case True
                ' The boxes typed by the user go back to their values at the window's opening,
                ' so that the previous regime's are not saved with this one.
                txtPénalités.Text = "0"
                ' An index of -1 leaves the payment-mode combo with no item selected.
                cmbModePaiement.SelectedIndex = -1
                txtChèqueNum.Text = ""
                txtBanque.Text = ""
                txtRIB.Text = ""
                txtMandat.Text = ""
                txtFaitA.Text = ""
                txtObservations.Text = ""
                ' *** 2.1. Assiettes: S.A., A.T., T.A. Taux: S.S. A.T. T.A. et Effectifs : E.P., E.O., E.T.
                ' *** 2.2. Emoluments. A partir des Assiettes et des Taux et Effectifs
                ACTUALISER_LES_VALEURS_DES_CHAMPS(DOSSIER, EXERCICE, REGIME, TRIMESTRE)

            ' An existing row is loaded as stored, without recalculation. The message points the
            ' user to the refresh button if fresh figures are wanted.
            Case Else ' *** il y avait déjà un enregistrement
                ' *** Remplir les champs normalement
                ' *** Avertir l'utilisateur qu'il peut actualiser les lignes
                REMPLIR_LES_CHAMPS_FORMULAIRE_DE_BDD(DOSSIER, EXERCICE, REGIME, TRIMESTRE)
                MsgBox("Si vous voulez recalculer les effectifs, les assiettes et les taux, " _
                        & "cliquer sur le bouton 'ACTUALISER'.", vbInformation, "ObteRio")
        End Select
    End Sub
    ''' <summary>
    ''' Shared by the new-row path and the refresh button. It runs three steps in a fixed order:
    ''' rate lookup for the regime, recalculation of bases and headcounts for the quarter, then
    ''' saving the row with ENREGISTRER_CETTE_LIGNE. This method leaves btnEnregistrer as it is;
    ''' only the regime-change handler clears it afterwards.
    ''' </summary>
    Private Sub ACTUALISER_LES_VALEURS_DES_CHAMPS(ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal REGIME As String, _
                        ByVal TRIMESTRE As String)
        RECHERCHER_LES_TAUX_REGIME(DOSSIER, REGIME)
        ' *** 2.1. Assiettes: S.A., A.T., T.A. Taux: S.S. A.T. T.A. et Effectifs : E.P., E.O., E.T.
        ' *** 2.2. Emoluments. A partir des Assiettes et des Taux et Effectifs
        RECALCULER_ASSIETTES_EFFECTIFS(DOSSIER, EXERCICE, REGIME, TRIMESTRE)
        ' *** 3. Enregistrer l'actualisation
        ENREGISTRER_CETTE_LIGNE(DOSSIER, EXERCICE, REGIME, TRIMESTRE)

    End Sub
#End Region

    ''' <summary>
    ''' Penalties use the same numeric key filter as the other amounts. On Leave they get three
    ''' decimals, and each change feeds the total.
    ''' </summary>
    Private Sub txtPénalités_KeyPress( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtPénalités.KeyPress
        ' *** Appel de la Procédure "Controle_saisie_CDBL" du MODULE "Controle_saisie_CDBL.vb"
        SAISIE_DOUBLE(sender, e, txtPénalités)
    End Sub
    ''' <summary>
    ''' Shared dirty-flag handler: any change in these boxes, the payment-mode combo or the two date
    ''' pickers enables the save button. Computed boxes are listed too, so recalculated values raise
    ''' the flag just as typed ones do. The parameter list is omitted, which VB accepts for event
    ''' handlers.
    ''' </summary>
    Private Sub DETECTER_MODIFICATIONS() _
            Handles _
                txtSécuritéAss.TextChanged, _
                txtSécuritéAPayer.TextChanged, _
                txtSécuritéTaux.TextChanged, _
                txtAccidentTaux.TextChanged, _
                txtAccidentAPayer.TextChanged, _
                txtAccidentAss.TextChanged, _
                txtTotalAPayer.TextChanged, _
                txtObservations.TextChanged, _
                txtEffectifTotal.TextChanged, _
                txtEffectifOccasionnel.TextChanged, _
                txtEffectifPermanent.TextChanged, _
                cmbModePaiement.TextChanged, _
                txtFaitA.TextChanged, _
                dtpFaitLe.ValueChanged, _
                txtBanque.TextChanged, _
                txtChèqueNum.TextChanged, _
                dtpDateChèque.ValueChanged, _
                txtMandat.TextChanged, _
                txtRIB.TextChanged, _
                txtPénalités.TextChanged
        btnEnregistrer.Enabled = True
    End Sub
    ''' <summary>
    ''' Amount boxes, penalties included, are formatted with 3 decimals on Leave, rates with 2 and
    ''' headcounts with 0.
    ''' </summary>
    Private Sub txtPénalités_Leave( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles txtPénalités.Leave
        ' *** Controle de saisie et formatage du montant ***
        FORMATAGE_MONETAIRE(txtPénalités, 3)
    End Sub

    ''' <summary>
    ''' Third trigger for the total, so a penalty edit is added in at once. As in the other two, the
    ''' total stays unchanged while any of the three boxes fails to parse.
    ''' </summary>
    Private Sub txtPénalités_TextChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) _
        Handles txtPénalités.TextChanged
        Dim SECURITE#
        Dim ACCIDENT#
        Dim PENALITE#
        If Double.TryParse(txtSécuritéAPayer.Text, SECURITE) _
        And Double.TryParse(txtAccidentAPayer.Text, ACCIDENT) _
        And Double.TryParse(txtPénalités.Text, PENALITE) Then
            txtTotalAPayer.Text = _
                Format( _
                        CDbl(txtSécuritéAPayer.Text) _
                        + CDbl(txtAccidentAPayer.Text) _
                        + CDbl(txtPénalités.Text), "# ##0.000")
        End If

    End Sub

    ''' <summary>
    ''' Runs the full refresh for the regime shown in the combo, including the save step. Because
    ''' the save flag is not cleared here, any box the refresh rewrites leaves btnEnregistrer
    ''' enabled.
    ''' </summary>
    Private Sub btnActualiser_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
        Handles btnActualiser.Click
        ACTUALISER_LES_VALEURS_DES_CHAMPS(My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, cmbRégimePaie.Text, TRIMESTRE)
    End Sub

#Region "METHODS MENU CONTEXTUEL TEXTBOX"
    ''' <summary>
    ''' These four wrappers apply the standard TextBox clipboard and selection calls to whichever
    ''' box they are given; the menu handlers below always pass _TEXTBOX_SOURCE_CONTROL.
    ''' </summary>
    Private Sub SELECTIONNER_TOUT(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.SelectAll()
    End Sub
    Private Sub COLLER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Paste()
    End Sub
    Private Sub COUPER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Cut()
    End Sub
    Private Sub COPIER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Copy()
    End Sub
    ''' <summary>
    ''' Paste goes into the box that last took focus, not necessarily the one under the mouse; typed
    ''' filters do not see pasted text, and cleanup happens on Leave.
    ''' </summary>
    Private Sub CollerToolStripMenuItem_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles CollerToolStripMenuItem.Click
        COLLER(_TEXTBOX_SOURCE_CONTROL)
    End Sub
    ''' <summary>
    ''' Select-all acts on the box that last received focus.
    ''' </summary>
    Private Sub SélectionnerToutToolStripMenuItem1_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles SélectionnerToutToolStripMenuItem1.Click
        SELECTIONNER_TOUT(_TEXTBOX_SOURCE_CONTROL)
    End Sub
    ''' <summary>
    ''' Cut acts on the box that last received focus and removes its selected text.
    ''' </summary>
    Private Sub CouperToolStripMenuItem_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles CouperToolStripMenuItem.Click
        COUPER(_TEXTBOX_SOURCE_CONTROL)
    End Sub
    ''' <summary>
    ''' Copy acts on the box that last received focus and places its selected text on the clipboard.
    ''' </summary>
    Private Sub CopierToolStripMenuItem_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
            Handles CopierToolStripMenuItem.Click
        COPIER(_TEXTBOX_SOURCE_CONTROL)
    End Sub

    ''' <summary>
    ''' Each listed box records itself as the context-menu target when it gets focus. Every entry is
    ''' a TextBox, so the cast cannot fail.
    ''' </summary>
    Private Sub AnyTextBox_GotFocus( _
                ByVal sender As Object, _
                ByVal e As System.EventArgs) _
            Handles _
                txtBanque.GotFocus, _
                txtChèqueNum.GotFocus, _
                txtMandat.GotFocus, _
                txtRIB.GotFocus, _
                txtFaitA.GotFocus, _
                txtSécuritéAss.GotFocus, _
                txtSécuritéAPayer.GotFocus, _
                txtSécuritéTaux.GotFocus, _
                txtAccidentTaux.GotFocus, _
                txtAccidentAPayer.GotFocus, _
                txtAccidentAss.GotFocus, _
                txtTotalAPayer.GotFocus, _
                txtObservations.GotFocus, _
                txtPénalités.GotFocus, _
                txtEffectifTotal.GotFocus, _
                txtEffectifOccasionnel.GotFocus, _
                txtEffectifPermanent.GotFocus
        _TEXTBOX_SOURCE_CONTROL = CType(sender, TextBox)
        ' Selecting all on entry means the first keystroke replaces the whole value, which keeps
        ' numeric boxes from receiving digits appended to a formatted amount.
        _TEXTBOX_SOURCE_CONTROL.SelectAll()
    End Sub
#End Region

End Class
