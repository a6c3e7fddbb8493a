''' <summary>
''' Lets the user list, add, edit and delete the regime rows of the current dossier in the
''' _002_REGIMES table of the database at My.Settings.lblPathMDB, shown in a grid bound to a DataSet
''' that METTRE_A_JOUR_LA_GRILLE reloads after every write. Typing an ID in txtRégimeID looks the
''' record up, fills the other boxes and sets the captions of btnValider and btnAnnuler. Those
''' captions are the state the click handlers read to choose between adding, modifying, cancelling
''' or closing. Deletion first checks the grid's RGM_NON_SUPPRIMABLE flag, then refuses any regime
''' that still has rows in _003_DETAILS_ANNEXES for the same dossier.
''' </summary>
Public Class frmDeclare

#Region "VARIABLES DE CLASSE"
    Private TABLE_REGIME As String = "_002_REGIMES"
    Private TABLE_DETAILS As String = "_003_DETAILS_ANNEXES"
    Private DTS_REGIME As DataSet
    Private DTS_DETAILS As DataSet
    Private DTT_REGIME As DataTable
    Private DTT_DETAILS As DataTable
    Private DTR_REGIME As DataRow
    Private DTR_DETAILS As DataRow
    ''' <summary>
    ''' Field initializers run in New before InitializeComponent, so this holds Nothing until Load
    ''' assigns the grid again.
    ''' </summary>
    Public GRILLE_REGIME As DataGridView = Me.dtgvListeChoix
#End Region


#Region "FORMULAIRE CHARGEMENT"
    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmDeclare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub

        ' Propriétés du formulaire
        Me.MdiParent = frmPrincipal
        ' Centering comes after MdiParent is set, so the form is centered on the main window.
        Me.CenterToParent()
        ' Enter clicks btnValider only while VALIDITE_ABSOLUE_ENREGISTREMENT has it enabled; Esc
        ' clicks btnAnnuler, whose caption decides between closing and cancelling.
        Me.AcceptButton = Me.btnValider
        Me.CancelButton = Me.btnAnnuler

        ' Exercice en cours
        Dim Exercice As String = My.Settings.lblExercice_En_Cours

        ' Mise en forme de la grille des régimes
        GRILLE_REGIME = Me.dtgvListeChoix

        ' Mise en forme de la grille
        Call Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(GRILLE_REGIME)

        ' Alimentation de la grille
        Call METTRE_A_JOUR_LA_GRILLE()

        ' Gestion des colonnes de la grille
        Call GESTION_COLONNES(GRILLE_REGIME.Columns(0), False, "Dossier", 70, False, 1)
        Call GESTION_COLONNES(GRILLE_REGIME.Columns(1), True, "Régime ID", 100, False, 1)
        Call GESTION_COLONNES(GRILLE_REGIME.Columns(2), True, "Intitulé", 150, False, 1)
        Call GESTION_COLONNES(GRILLE_REGIME.Columns(3), True, "Tx. Sécurité", 100, False, 3)
        Call GESTION_COLONNES(GRILLE_REGIME.Columns(4), True, "Tx. Accident", 100, False, 3)
        Call GESTION_COLONNES(GRILLE_REGIME.Columns(5), False, "Supprimable", 160, False, 2)
        Call GESTION_COLONNES(GRILLE_REGIME.Columns(6), False, "Modifiable", 160, False, 2)
        Call GESTION_COLONNES(GRILLE_REGIME.Columns(7), True, "Cde Exploit.", 100, False, 3)

        ' Column 2 takes whatever width the fixed columns leave. Like the GESTION_COLONNES calls
        ' above, this needs the columns that METTRE_A_JOUR_LA_GRILLE auto-generates, so it must
        ' come after that call, and indexes 0 to 7 follow the table's column order.
        GRILLE_REGIME.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' Mise en forme des boutons
        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)

        ' Mise en place des Evènements MOUSE_MOVE et MOUSE_LEAVE
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        ' Because the second Load run exits at its top, these handlers are attached only once.
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub



#End Region

#Region "BOUTON BTNVALIDER TYPE CLICK"

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click

        ' The caption is set by txtRégimeID_TextChanged: "&Ajouter" when the typed ID has no row
        ' in this dossier, "&Modifier" when it has one.
        If Me.btnValider.Text = "&Ajouter" Then

            ' Ajout d'un dataset
            DTS_REGIME.Clear()
            ' For an add, the whole table is loaded without a filter, and the new row is built
            ' from that table's schema.
            DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME)
            DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)
            ' NewRow only creates the row; it is not in the table until it is passed to
            ' AJOUTER_ENREGISTREMENT_A_DATASET below.
            DTR_REGIME = DTS_REGIME.Tables(TABLE_REGIME).NewRow

            DTR_REGIME.Item("RGM_DOSSIER") = My.Settings.lblCodeDossier
            DTR_REGIME.Item("RGM_ID_REGIME") = Me.txtRégimeID.Text
            DTR_REGIME.Item("RGM_ID_INTITULE") = Me.txtRégimeLibellé.Text
            ' CDbl throws on text that is not a number; the button is enabled only when
            ' Double.TryParse accepts both rates.
            DTR_REGIME.Item("RGM_TAUX_SECURITE") = CDbl(Me.txtTauxSécurité.Text)
            DTR_REGIME.Item("RGM_TAUX_ACCIDENT") = CDbl(Me.txtTauxAccident.Text)
            DTR_REGIME.Item("RGM_CODE_EXPLOITATION") = Me.txtCodeExploit.Text

            Call AJOUTER_ENREGISTREMENT_A_DATASET(DTR_REGIME, DTS_REGIME, DTT_REGIME, My.Settings.lblPathMDB, TABLE_REGIME)

            Call METTRE_A_JOUR_LA_GRILLE()
            ' The last grid row is selected and scrolled into view, on the assumption that the new
            ' record is listed last after the reload.
            Me.GRILLE_REGIME.Rows(Me.GRILLE_REGIME.Rows.Count - 1).Selected = True
            Me.GRILLE_REGIME.FirstDisplayedScrollingRowIndex = Me.GRILLE_REGIME.Rows.Count - 1

            ' Aide à la saisie
            Me.txtRégimeID.Text = ""
            ' Clearing the ID above fires txtRégimeID_TextChanged, which empties the other boxes
            ' and puts the form back in add mode for the next entry.
            Exit Sub
        End If

        If Me.btnValider.Text = "&Modifier" Then

            ' Modif d'un dataset
            DTS_REGIME.Clear()
            ' The filter on dossier and ID gives the same row set that the lookup found when it
            ' set the "&Modifier" caption, so Rows(0) below is that record.
            DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, _
                             "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, _
                             "RGM_ID_REGIME", "=", Me.txtRégimeID.Text)
            DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)
            DTR_REGIME = DTS_REGIME.Tables(TABLE_REGIME).Rows(0)

            ' The dossier and ID are written back unchanged; only the label, the rates and the
            ' code can change in this mode.
            DTR_REGIME.Item("RGM_DOSSIER") = My.Settings.lblCodeDossier
            DTR_REGIME.Item("RGM_ID_REGIME") = Me.txtRégimeID.Text
            DTR_REGIME.Item("RGM_ID_INTITULE") = Me.txtRégimeLibellé.Text
            DTR_REGIME.Item("RGM_TAUX_SECURITE") = CDbl(Me.txtTauxSécurité.Text)
            DTR_REGIME.Item("RGM_TAUX_ACCIDENT") = CDbl(Me.txtTauxAccident.Text)
            DTR_REGIME.Item("RGM_CODE_EXPLOITATION") = Me.txtCodeExploit.Text

            Call MODIFIER_ENREGISTREMENT_A_DATASET(DTR_REGIME, DTS_REGIME, DTT_REGIME, My.Settings.lblPathMDB, TABLE_REGIME)

            Call METTRE_A_JOUR_LA_GRILLE()
            ' The modified regime is selected, found by its ID in column 1.
            For Each LIGNE As DataGridViewRow In Me.GRILLE_REGIME.Rows
                ' The loop does not stop at the first match, so if the ID appears more than once,
                ' the last matching row is the one scrolled into view.
                If LIGNE.Cells(1).Value = Me.txtRégimeID.Text Then LIGNE.Selected = True : Me.GRILLE_REGIME.FirstDisplayedScrollingRowIndex = LIGNE.Index
            Next

            ' Aide à la saisie
            Me.txtRégimeID.Text = ""
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Each keystroke in the ID box queries the database again, filtered by dossier and the text
    ''' typed so far.
    ''' </summary>
    Private Sub txtRégimeID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRégimeID.TextChanged

        ' Récupération éventuelle du dataset régimes
        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, _
                         "RGM_ID_REGIME", "=", Me.txtRégimeID.Text)

        Dim DTT As DataTable = DTS_REGIME.Tables(TABLE_REGIME)

        Dim i As Integer = 0
        ' With i = 0 this is true only for an empty result: 0 rows gives 0 > -1, so add mode; 1
        ' row gives 0 > 0, false, so the record is loaded.
        If i > DTT.Rows.Count - 1 Then
            Me.btnValider.Text = "&Ajouter"
            Me.btnAnnuler.Text = "&Quitter"

            ' Aide à la saisie
            Me.txtRégimeLibellé.Text = ""
            ' The integer 0 becomes the text "0", which Double.TryParse accepts, so the rates
            ' never block the button.
            Me.txtTauxSécurité.Text = 0
            Me.txtTauxAccident.Text = 0
            Me.txtCodeExploit.Text = ""
        Else
            ' Only the first matching row fills the boxes.
            DTR_REGIME = DTT.Rows(0)
            Me.txtRégimeLibellé.Text = DTR_REGIME.Item("RGM_ID_INTITULE")
            Me.txtTauxSécurité.Text = DTR_REGIME.Item("RGM_TAUX_SECURITE")
            Me.txtTauxAccident.Text = DTR_REGIME.Item("RGM_TAUX_ACCIDENT")
            Me.txtCodeExploit.Text = DTR_REGIME.Item("RGM_CODE_EXPLOITATION")
            Me.btnValider.Text = "&Modifier"
            Me.btnAnnuler.Text = "&Annuler"
        End If

        ' Validation ou non du bouton valider au cours de la saisie
        Call Me.VALIDITE_ABSOLUE_ENREGISTREMENT()

    End Sub

    Private Sub cntxtGEditer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGEditer.Click
        ' Both arguments are Nothing because the double-click handler does not use them.
        Call dtgvListeChoix_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub dtgvListeChoix_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgvListeChoix.DoubleClick
        Try
            ' Setting the ID fires txtRégimeID_TextChanged, which loads the record into the boxes.
            ' The Catch swallows the error raised when no row is current, for example in an empty
            ' grid.
            Me.txtRégimeID.Text = Me.GRILLE_REGIME.Item(1, Me.GRILLE_REGIME.CurrentRow.Index).Value
        Catch
        End Try
    End Sub

#End Region


#Region "BOUTON SUPPRESSION"

    Private Sub cntxtGSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGSupprimer.Click

        Dim REGIME_NUM As Integer
        Dim REGIME_ID As String
        Dim COMPTE As Integer

        ' Clearing the ID first resets the edit boxes, so a record being edited is not left in the
        ' form after it is deleted.
        Me.txtRégimeID.Text = ""

        Try

            If GRILLE_REGIME.SelectedRows.Count > 0 Then
                ' REGIME_NUM first holds the answer of the message box, then is reused as a row
                ' index inside the loop.
                REGIME_NUM = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Voulez-vous continuer?", MsgBoxStyle.YesNo)

                If REGIME_NUM = MsgBoxResult.Yes Then
                    ' Selected rows are walked from the last index to index 0. The grid stays
                    ' unchanged until the reload after the loop.
                    For COMPTE = GRILLE_REGIME.SelectedRows.Count - 1 To 0 Step -1
                        If GRILLE_REGIME.SelectedRows(COMPTE).Visible = True Then
                            REGIME_NUM = GRILLE_REGIME.SelectedRows(COMPTE).Index
                            REGIME_ID = GRILLE_REGIME.Item("RGM_ID_REGIME", REGIME_NUM).Value

                            ' Rows whose RGM_NON_SUPPRIMABLE cell is True are reported and
                            ' skipped; only False lets the deletion go on to the details check.
                            If GRILLE_REGIME.Item("RGM_NON_SUPPRIMABLE", REGIME_NUM).Value = False Then

                                ' Vérification de l'existence de données rattachées au régime
                                If (REGIME_AVEC_DONNEES(REGIME_ID)) Then
                                    MsgBox("Cet élément : " & GRILLE_REGIME.Item("RGM_ID_REGIME", REGIME_NUM).Value & " - n'est pas supprimable. Il contient encore des données.")

                                Else
                                    ' The delete is filtered by both dossier and ID, so a regime
                                    ' with the same ID in another dossier is kept.
                                    Call SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, TABLE_REGIME, _
                                                                             "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                                                             "RGM_ID_REGIME", "=", REGIME_ID)
                                End If
                            Else
                                MsgBox("Cet élément : " & GRILLE_REGIME.Item("RGM_ID_REGIME", REGIME_NUM).Value & " n'est pas supprimable")
                            End If
                        End If
                    Next COMPTE
                End If
            End If

            ' The reload runs whatever the answer was, but it is inside the Try, so an exception
            ' skips it and the rows not yet processed are left alone.
            Call METTRE_A_JOUR_LA_GRILLE()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub SélectionnerToutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem.Click
        Try
            ' Multi-select is switched on first; otherwise selecting one row would clear the one
            ' before.
            GRILLE_REGIME.MultiSelect = True
            For Each elt As DataGridViewRow In GRILLE_REGIME.Rows
                elt.Selected = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        ' "&Quitter" is shown in add mode and closes the form; "&Annuler" is shown while an
        ' existing record is loaded.
        If Me.btnAnnuler.Text = "&Quitter" Then
            Me.Close()
        Else
            ' Clearing the ID empties the boxes through txtRégimeID_TextChanged. The caption is
            ' also set here, because no TextChanged fires when the ID is already empty.
            Me.txtRégimeID.Text = ""
            Me.btnAnnuler.Text = "&Quitter"
        End If
    End Sub
#End Region


#Region "GESTION DE LA GRILLE"

    ''' <summary>
    ''' Each call builds a new DataSet for the current dossier and binds it again. Load, the add and
    ''' modify paths and deletion all rely on this to show the database's current state.
    ''' </summary>
    Private Sub METTRE_A_JOUR_LA_GRILLE()

        ' Chargement des données dans le dataset _002_REGIMES
        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier)

        With GRILLE_REGIME
            .AutoGenerateColumns = True
            .DataSource = DTS_REGIME
            .DataMember = TABLE_REGIME
        End With

    End Sub

#End Region


#Region "GESTION DES EVENEMENTS À partir du Form"

    Private Sub txtTauxSécurité_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTauxSécurité.KeyPress
        Call SAISIE_DOUBLE(sender, e, Me.txtTauxSécurité)
    End Sub

    Private Sub txtTauxAccident_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTauxAccident.KeyPress
        Call SAISIE_DOUBLE(sender, e, Me.txtTauxAccident)
    End Sub

    Private Sub txtTauxSécurité_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTauxSécurité.Leave
        FORMATAGE_MONETAIRE(Me.txtTauxSécurité, 2)
    End Sub

    Private Sub txtTauxAccident_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTauxAccident.Leave
        FORMATAGE_MONETAIRE(Me.txtTauxAccident, 2)
    End Sub

    ''' <summary>
    ''' All four conditions must hold, for example ID "R1", label "Cadre", rates "0" and "1,5". A
    ''' rate of "abc" or an empty label disables the button. The code exploitation box is not
    ''' checked.
    ''' </summary>
    Private Sub VALIDITE_ABSOLUE_ENREGISTREMENT()
        If Me.txtRégimeID.Text <> "" And _
           Me.txtRégimeLibellé.Text <> "" And _
           Double.TryParse(Me.txtTauxSécurité.Text, 0) And _
           Double.TryParse(Me.txtTauxAccident.Text, 0) Then

            Me.btnValider.Enabled = True
        Else
            Me.btnValider.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' ID changes reach this check at the end of txtRégimeID_TextChanged; txtCodeExploit has no
    ''' such handler.
    ''' </summary>
    Private Sub txtRégimeLibellé_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRégimeLibellé.TextChanged
        Call VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtTauxSécurité_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTauxSécurité.TextChanged
        Call VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtTauxAccident_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTauxAccident.TextChanged
        Call VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    ''' <summary>
    ''' Returns True as soon as at least one _003_DETAILS_ANNEXES row has this dossier in
    ''' DET_DOSSIER and the regime ID in DET_ANNEXE; zero rows gives False, which allows deletion.
    ''' </summary>
    Private Function REGIME_AVEC_DONNEES(ByVal REGIME_ID As String) As Boolean
        REGIME_AVEC_DONNEES = False
        ' The table name is set again on each call, so the lookup below always reads
        ' _003_DETAILS_ANNEXES.
        TABLE_DETAILS = "_003_DETAILS_ANNEXES"

        DTS_DETAILS = DTS(My.Settings.lblPathMDB, TABLE_DETAILS, _
                                        "DET_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                        "DET_ANNEXE", "=", REGIME_ID)


        DTT_DETAILS = DTS_DETAILS.Tables(TABLE_DETAILS)

        If DTT_DETAILS.Rows.Count > 0 Then
            REGIME_AVEC_DONNEES = True
        Else
            REGIME_AVEC_DONNEES = False
        End If

    End Function

#End Region


End Class
