' Provides a data-entry form for one quarter's annex lines in the current dossier and exercise.
' Each line holds an order number, identifiers, a name and three monthly gross amounts with their
' total; lines are stored in the _003_DETAILS_ANNEXES table and listed in a grid. The order-number
' box drives the form: whenever its text changes, the matching row is loaded and the buttons
' become Modifier/Annuler, or the fields are cleared and the buttons become Ajouter/Quitter.
' Saving, deleting and changing the pay régime all reload the grid and then propose a next order
' number, which runs that same load-or-clear step again. A separate button writes the quarter's
' lines to a fixed-width text file.
Imports System.IO
Public Class frmSaisieTrimestre
    ''' <summary>
    ''' Quarter code that the opening form must set before Load runs. Every query filters on it
    ''' together with the dossier, the exercise and the régime. Its last character becomes the
    ''' quarter digit in the export file name and in each exported line.
    ''' </summary>
    Public TRIMESTRE_FRM As String
    ''' <summary>
    ''' DataSet currently bound to the grid. It is refilled after each add, change, delete, régime
    ''' change and export, always with the same four filters.
    ''' </summary>
    Public DTS04 As DataSet
    ''' <summary>
    ''' Refilled by each next-order-number proposal. Only its last row is read, to compute the
    ''' proposed number.
    ''' </summary>
    Public DTS05 As DataSet
    Public DTS06 As DataSet
    ''' <summary>
    ''' Régime data kept at form level. Filling the combo box and refreshing the régime label each
    ''' overwrite it, together with DTT_REGIME and DTR_REGIME.
    ''' </summary>
    Public DTS_REGIME As DataSet
    Dim DTT_REGIME As DataTable
    Dim DTR_REGIME As DataRow
    ''' <summary>
    ''' Table name used by the grid, add, change and proposal queries. Load overwrites it, so any
    ''' value set from outside before Load is lost.
    ''' </summary>
    Public MATABLE As String
    Private TABLE_REGIME As String
    Private Sub frmSaisieTrimestre_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Called on every close, whether it comes from the Quitter button, Escape or the window's
        ' close box.
        FERMER_TRIMESTRE()
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmSaisieTrimestre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        '====================================================================================================================================================
        'Initialisation des propriétés de la form
        '====================================================================================================================================================
        Me.MdiParent = frmPrincipal
        ' Enter clicks Valider and Escape clicks Annuler. In Quitter mode, Escape therefore closes
        ' the form. While the name box has focus, Enter is redirected to the search button.
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler
        Me.Top = 0
        Me.Left = 0
        '====================================================================================================================================================
        'Redéfinition du Nom de la table du trimestre
        '====================================================================================================================================================
        MATABLE = "_003_DETAILS_ANNEXES"
        '====================================================================================================================================================
        'Mise en forme de la grille et de ses colonnes
        '====================================================================================================================================================
        txtNumOrdre.ReadOnly = True
        ' Order matters here. The combo box must be filled before its text is set to "CNS", and
        ' the grid query reads that text, so the grid is filled only after both steps. If "CNS"
        ' matches a loaded item, setting Text selects it and raises SelectedIndexChanged, which
        ' also refreshes the label, grid and proposal.
        REMPLIR_COMBOBOX_REGIMES()
        cmbRégimePaie.Text = "CNS"
        REMPLIR_LA_GRILLE_DES_DONNEES()
        MISE_EN_FORME_GRILLEE(dtgvDétails)
        GESTION_COLONNES(dtgvDétails.Columns.Item(0), False, "Dossier", 70, False, 1)
        GESTION_COLONNES(dtgvDétails.Columns.Item(1), False, "Exercice", 70, False, 1)
        GESTION_COLONNES(dtgvDétails.Columns.Item(2), False, "Annexe", 70, False, 1)
        GESTION_COLONNES(dtgvDétails.Columns.Item(3), False, "Trimestre", 70, False, 1)
        GESTION_COLONNES(dtgvDétails.Columns.Item(4), False, "Ordre", 80, False, 2)

        GESTION_COLONNES(dtgvDétails.Columns.Item(5), True, "Pg", 40, False, 2)
        GESTION_COLONNES(dtgvDétails.Columns.Item(6), True, "Lg.", 40, False, 2)
        GESTION_COLONNES(dtgvDétails.Columns.Item(7), True, "RALRENIA Num.", 100, False, 2)
        GESTION_COLONNES(dtgvDétails.Columns.Item(8), True, "Clef", 50, False, 2)
        GESTION_COLONNES(dtgvDétails.Columns.Item(9), True, "Nom & Prénom", 180, False, 1)
        GESTION_COLONNES(dtgvDétails.Columns.Item(10), True, "CIN", 90, False, 2)

        GESTION_COLONNES(dtgvDétails.Columns.Item(11), True, "Brut Mois 1", 100, False, 3)
        GESTION_COLONNES(dtgvDétails.Columns.Item(12), True, "Brut Mois 2", 100, False, 3)
        GESTION_COLONNES(dtgvDétails.Columns.Item(13), True, "Brut Mois 3", 100, False, 3)
        GESTION_COLONNES(dtgvDétails.Columns.Item(14), True, "Brut Total", 100, False, 3)
        GESTION_COLONNES(dtgvDétails.Columns.Item(15), True, "Num. Interne", 100, False, 3)
        ' The name column takes whatever grid width the fixed-width columns leave over.
        dtgvDétails.Columns(9).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        '====================================================================================================================================================
        'Propose le prochain numéro d'ordre potentiel de l'enregistrement à ajouter
        '====================================================================================================================================================
        PROPOSITION_DU_PROCHAIN_NUMERO_LIGNE()


        '====================================================================================================================================================
        'Standardisation du style des boutons
        '====================================================================================================================================================
        Dim contrôle As Object
        ' Only controls placed directly on the form are visited. A button inside a panel or group
        ' box would not get the default style.
        For Each contrôle In Me.Controls
            If TypeOf contrôle Is System.Windows.Forms.Button Then
                MSF_BUTT_DEFAULT(contrôle)
            End If
        Next
        ' Hover styling is wired by hand for five buttons. A new button needs its own pair of
        ' AddHandler lines.
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnDupliquer.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnDupliquer.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnImportDonnées.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnImportDonnées.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnGénérerTexte.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnGénérerTexte.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        ' The Leave handlers are called with no sender to apply three-decimal formatting to the
        ' four amount boxes at startup. No focus change has happened yet at this point.
        txtBrut1_Leave(Nothing, Nothing)
        txtBrut2_Leave(Nothing, Nothing)
        txtBrut3_Leave(Nothing, Nothing)
        txtBrutTotal_Leave(Nothing, Nothing)

        '=========================================================================================================
        ''Mise en forme de forme des boutons
        '=========================================================================================================
        ALL_CONTROLS_MOUSE_MOVE(btnValider, e)
        ALL_CONTROLS_MOUSE_MOVE(btnAnnuler, e)
        ALL_CONTROLS_MOUSE_MOVE(btnImportDonnées, e)
        ALL_CONTROLS_MOUSE_MOVE(btnGénérerTexte, e)
        ALL_CONTROLS_MOUSE_MOVE(btnDupliquer, e)
        ALL_CONTROLS_MOUSE_LEAVE(btnValider, e)
        ALL_CONTROLS_MOUSE_LEAVE(btnAnnuler, e)
        ALL_CONTROLS_MOUSE_LEAVE(btnImportDonnées, e)
        ALL_CONTROLS_MOUSE_LEAVE(btnGénérerTexte, e)
        ALL_CONTROLS_MOUSE_LEAVE(btnDupliquer, e)

    End Sub
    ''' <summary>
    ''' Enables Valider only when name, CIN, matricule number and key are all non-empty and all four
    ''' amounts parse as Double. The internal number is not required. Every TextChanged handler
    ''' calls this, so the button follows each keystroke. A matricule or CIN box padded to zeros on
    ''' Leave counts as non-empty.
    ''' </summary>
    Private Sub VALIDITE_ABSOLUE_ENREGISTREMENT()
        '===================================================================================================
        'Vérification de la validité de la totalité de l'enregistrement que l'on veut ajouter
        'ou qui vient d'être modifié
        '===================================================================================================
        If txtNomPrenom.Text <> "" _
        And txtCIN.Text <> "" _
        And txtMatRALRENIANum.Text <> "" _
        And txtMatRALRENIAClef.Text <> "" _
        And Double.TryParse(txtBrut1.Text, 0) _
        And Double.TryParse(txtBrut2.Text, 0) _
        And Double.TryParse(txtBrut3.Text, 0) _
        And Double.TryParse(txtBrutTotal.Text, 0) _
        Then btnValider.Enabled = True Else btnValider.Enabled = False
    End Sub
    ''' <summary>
    ''' The search form is a default instance. FORM_BENEF is set before Show so the search form can
    ''' pick its query, and the filter is filled after Show with whatever name is typed.
    ''' </summary>
    Private Sub LANCER_FORMULAIRE_RECHERCHE_BENEF()
        'Affectation de la valeur du Formulaire source à la variable publique FORM_BENEF qui
        'va être utilisée dans le formulaire que l'on va lancer et qui nous dira quelle requête lancer
        frmListeRechercheBénéficiaire.FORM_BENEF = "VTE_SUSPENSION"
        frmListeRechercheBénéficiaire.Show()
        frmListeRechercheBénéficiaire.txtFiltre.Text = txtNomPrenom.Text
    End Sub
    Private Sub btnImportDonnées_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportDonnées.Click
        ' The import form receives the quarter and the selected régime as its target. Nothing here
        ' reloads the grid once an import finishes.
        frmImportExcel.ANNEXE = TRIMESTRE_FRM
        frmImportExcel.REGIME = cmbRégimePaie.Text
        frmImportExcel.Show()
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        '===================================================================================================
        'Si Label de "quitter" alors Fermer Form sinon annuler modifications ou saisie 
        'en cours et proposer le prochain N° d'Ordre potentiel
        '===================================================================================================
        If btnAnnuler.Text = "&Quitter" Then
            Me.Close()
        Else
            ' Proposing a fresh number reloads the form through txtNumOrdre_TextChanged and drops
            ' unsaved edits. The caption is then forced back to Quitter.
            PROPOSITION_DU_PROCHAIN_NUMERO_LIGNE()
            btnAnnuler.Text = "&Quitter"
        End If
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click

        '=====================================================================================================================
        'AJOUT D'UN ENREGISTREMENT
        '=====================================================================================================================
        If btnValider.Text = "&Ajouter" Then
            Dim DST07 As DataSet
            ' This DataSet is called without filter pairs. It is used only to create a row with
            ' the table's schema and hand it to AJOUTER_ENREGISTREMENT_A_DATASET.
            DST07 = DTS(My.Settings.lblPathMDB, MATABLE)
            Dim DTT07 As DataTable
            DTT07 = DST07.Tables(MATABLE)
            Dim DTR07 As DataRow
            DTR07 = DST07.Tables(MATABLE).NewRow
            DTR07("DET_DOSSIER") = My.Settings.lblCodeDossier
            DTR07("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
            ' The régime and quarter keys come from the combo box and the form field, not from the
            ' text boxes. The line is therefore filed under whatever régime is selected at the
            ' moment of saving.
            DTR07("DET_ANNEXE") = cmbRégimePaie.Text
            DTR07("DET_TRIMESTRE") = TRIMESTRE_FRM
            DTR07("DET_NUM_ORDRE") = txtNumOrdre.Text
            DTR07("DET_RALRENIA_SALARIE") = txtMatRALRENIANum.Text
            DTR07("DET_RALRENIA_CLEF") = txtMatRALRENIAClef.Text
            DTR07("DET_NOM_PRENOM") = txtNomPrenom.Text
            DTR07("DET_CIN") = txtCIN.Text
            DTR07("DET_NUM_INTERNE") = txtNumInterne.Text
            ' CDbl can run without checks here because Valider is only enabled after
            ' VALIDITE_ABSOLUE_ENREGISTREMENT saw all four amounts parse.
            DTR07("DET_SAL_BRUT1") = CDbl(txtBrut1.Text)
            DTR07("DET_SAL_BRUT2") = CDbl(txtBrut2.Text)
            DTR07("DET_SAL_BRUT3") = CDbl(txtBrut3.Text)
            DTR07("DET_SAL_TOTAL") = CDbl(txtBrutTotal.Text)
            AJOUTER_ENREGISTREMENT_A_DATASET(DTR07, DST07, DTT07, My.Settings.lblPathMDB, MATABLE)
            DTS04 = DTS(My.Settings.lblPathMDB, MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM)
            With dtgvDétails
                .AutoGenerateColumns = True
                .DataSource = DTS04
                .DataMember = MATABLE
            End With
            ' & binds more loosely than +, so the number is incremented before padding. Example:
            ' "000041" gives 41 + 1 = 42, then "00000042", and the rightmost six characters
            ' "000042". The change raises txtNumOrdre_TextChanged, which clears the form for the
            ' next entry.
            txtNumOrdre.Text = Strings.Right("000000" & CDbl(txtNumOrdre.Text) + 1, 6)
            ' Selects and scrolls to the last grid row, where the line just added is expected.
            dtgvDétails.Rows(dtgvDétails.Rows.Count - 1).Selected = True
            dtgvDétails.FirstDisplayedScrollingRowIndex = dtgvDétails.Rows.Count - 1
        ElseIf btnValider.Text = "&Modifier" Then
            '=====================================================================================================================
            'MODIFICATION D'UN ENREGISTREMENT
            '=====================================================================================================================
            Dim DST08 As DataSet
            ' Fetches only the row whose five key fields match the form. Rows(0) is the first
            ' match and is then overwritten with every field from the form.
            DST08 = DTS(My.Settings.lblPathMDB, MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM, "DET_NUM_ORDRE", "=", txtNumOrdre.Text)
            Dim DTT08 As DataTable
            DTT08 = DST08.Tables(MATABLE)
            Dim DTR08 As DataRow
            DTR08 = DST08.Tables(MATABLE).Rows(0)
            DTR08("DET_DOSSIER") = My.Settings.lblCodeDossier
            DTR08("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
            DTR08("DET_ANNEXE") = cmbRégimePaie.Text
            DTR08("DET_TRIMESTRE") = TRIMESTRE_FRM
            DTR08("DET_NUM_ORDRE") = txtNumOrdre.Text
            DTR08("DET_RALRENIA_SALARIE") = txtMatRALRENIANum.Text
            DTR08("DET_RALRENIA_CLEF") = txtMatRALRENIAClef.Text
            DTR08("DET_NOM_PRENOM") = txtNomPrenom.Text
            DTR08("DET_CIN") = txtCIN.Text
            DTR08("DET_NUM_INTERNE") = txtNumInterne.Text

            DTR08("DET_SAL_BRUT1") = CDbl(txtBrut1.Text)
            DTR08("DET_SAL_BRUT2") = CDbl(txtBrut2.Text)
            DTR08("DET_SAL_BRUT3") = CDbl(txtBrut3.Text)
            DTR08("DET_SAL_TOTAL") = CDbl(txtBrutTotal.Text)
            MODIFIER_ENREGISTREMENT_A_DATASET(DTR08, DST08, DTT08, My.Settings.lblPathMDB, MATABLE)
            DTS04 = DTS(My.Settings.lblPathMDB, MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM)
            With dtgvDétails
                .AutoGenerateColumns = True
                .DataSource = DTS04
                .DataMember = MATABLE
            End With
            ' Scans the reloaded grid for the row whose column 4 equals the order number just
            ' saved. The loop stops at a match or at the last row, so if nothing matches, the last
            ' row gets selected.
            Dim IndexLigne As Integer = -1
            Dim GoDo As Boolean = False
            Do
                IndexLigne = IndexLigne + 1
                If dtgvDétails.Item(4, IndexLigne).Value = txtNumOrdre.Text Then GoDo = True
            Loop Until GoDo = True Or IndexLigne = dtgvDétails.Rows.Count - 1
            dtgvDétails.Rows(IndexLigne).Selected = True
            dtgvDétails.FirstDisplayedScrollingRowIndex = IndexLigne
            ' The next proposal is the last grid row's order number plus one, padded to six
            ' digits. For example, a last value of 41 gives "000042". The text change switches the
            ' form back to add mode.
            txtNumOrdre.Text = Strings.Right("000000" & dtgvDétails.Item(4, dtgvDétails.Rows.Count - 1).Value + 1, 6)
        End If
    End Sub

    Private Sub btnGénérerTexte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGénérerTexte.Click
        ' When the current exercise setting is "1900", the export does nothing and shows no
        ' message.
        If My.Settings.lblExercice_En_Cours = "1900" Then Exit Sub
        ' The stored type setting is compared with MD55 of three labels. Any other value shows the
        ' message below and stops before anything is written.
        If My.Settings.lblEMPType <> CRYPTAGE.MD55("PME") _
        And My.Settings.lblEMPType <> CRYPTAGE.MD55("GROUP") _
        And My.Settings.lblEMPType <> CRYPTAGE.MD55("PRO") Then
            MsgBox("Vous devrez avoir une version définitive pour pouvoir générer les fichiers de la déclaration trimestrielle RALRENIA" & vbNewLine & "N'hésitez pas à nous contacter.")
            Exit Sub
        Else
            Dim i As Integer
            ' This is called before the grid reload and the export query. The query orders by
            ' DET_PAGE and DET_NUM, and each exported line writes both.
            PAGINATION_RALRENIA_MEMOIRE_OPTMISEE(My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, TRIMESTRE_FRM, cmbRégimePaie.Text)
            DTS04 = DTS(My.Settings.lblPathMDB, MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM)
            With dtgvDétails
                .AutoGenerateColumns = True
                .DataSource = DTS04
                .DataMember = MATABLE
            End With

            Dim SQL3 As String
            ' Doubles every quote in each value so the value stays inside its quoted literal.
            ' Companies are left-joined to detail lines, and lines to régimes on both régime id
            ' and dossier. Every row therefore carries company and régime fields next to the
            ' line's own fields.
            SQL3 = "SELECT [_001_SOCIETES].*, [_003_DETAILS_ANNEXES].*, [_002_REGIMES].* FROM (_001_SOCIETES LEFT JOIN _003_DETAILS_ANNEXES ON [_001_SOCIETES].STE_ID = [_003_DETAILS_ANNEXES].DET_DOSSIER) LEFT JOIN _002_REGIMES ON ([_003_DETAILS_ANNEXES].DET_ANNEXE = [_002_REGIMES].RGM_ID_REGIME) AND ([_003_DETAILS_ANNEXES].DET_DOSSIER = [_002_REGIMES].RGM_DOSSIER) WHERE ((([_001_SOCIETES].STE_ID)=""" & Replace(My.Settings.lblCodeDossier, """", """""") & """) AND (([_003_DETAILS_ANNEXES].DET_EXERCICE)=""" & Replace(My.Settings.lblExercice_En_Cours, """", """""") & """) AND (([_003_DETAILS_ANNEXES].DET_TRIMESTRE)=""" & Replace(TRIMESTRE_FRM, """", """""") & """) AND (([_003_DETAILS_ANNEXES].DET_ANNEXE)=""" & Replace(cmbRégimePaie.Text, """", """""") & """))ORDER BY DET_PAGE , DET_NUM"

            Dim DST03 As DataSet
            DST03 = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL3, "Commande")
            Dim DTT03 As DataTable
            DTT03 = DST03.Tables("Commande")
            Dim NBR_ENREG As Integer
            NBR_ENREG = DTT03.Rows.Count
            ' No matching line means no file and no dialog, only this message.
            If NBR_ENREG = 0 Then
                MsgBox("Cet annexe ne contient pas d'enregistrements.")
                Exit Sub
            End If
            Dim MATRICULE_RALRENIA As String
            Dim CODE_EXPLOITATION As String
            Dim CODE_ETABLISSEMENT_PRINCIPAL As String
            Dim CODE_TRIMESTRE As String
            ' The header fields come from row 0 only: company matricule and key, and régime
            ' exploitation code. Each is zero-padded on the left and cut to its width from the
            ' right, so a longer value keeps its rightmost digits.
            MATRICULE_RALRENIA = Strings.Right("00000000" & DTT03.Rows(0).Item("STE_MAT_MATRICULE"), 8)
            CODE_ETABLISSEMENT_PRINCIPAL = Strings.Right("00" & DTT03.Rows(0).Item("STE_MAT_CLEF"), 2)
            CODE_EXPLOITATION = Strings.Right("0000" & DTT03.Rows(0).Item("RGM_CODE_EXPLOITATION"), 4)
            CODE_TRIMESTRE = Strings.Right(TRIMESTRE_FRM, 1)
            Dim NOM_FICHIER As String
            Dim SUFFIXE_EXERCICE As String
            SUFFIXE_EXERCICE = My.Settings.lblExercice_En_Cours
            ' Example: matricule 123, key 5, exploitation 7 and a quarter ending in "2" give
            ' "DS00000123050007.2" followed by the exercise setting.
            NOM_FICHIER = "DS" & MATRICULE_RALRENIA & CODE_ETABLISSEMENT_PRINCIPAL & CODE_EXPLOITATION & "." & CODE_TRIMESTRE & SUFFIXE_EXERCICE
            SaveFileDialog1.Title = "   Enregistrer sous ..."
            SaveFileDialog1.FileName = NOM_FICHIER
            SaveFileDialog1.FilterIndex = 1
            Try
                ' i stays -1 until the loop starts. The Catch uses it to tell a failure before the
                ' first line apart from a failure while writing line i + 1.
                i = -1
                If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' File.CreateText creates or overwrites the chosen file and writes UTF-8.
                    ' Using closes the file before the success message appears.
                    Using sw As StreamWriter = File.CreateText(SaveFileDialog1.FileName)
                    For i = 0 To DTT03.Rows.Count - 1
                        Dim Enreg As DataRow = DTT03.Rows(i)
                        ' Each line repeats the header fields, then page (3), line (2), employee
                        ' matricule (8) and key (2), name (60), CIN (8), gross (10) and ten
                        ' trailing spaces. With a four-character exercise, every line is 122
                        ' characters long.
                        Dim PAGE As String = Strings.Right("000" & Enreg.Item("DET_PAGE"), 3)
                        Dim NUM As String = Strings.Right("00" & Enreg.Item("DET_NUM"), 2)
                        Dim RALRENIA_SALARIE As String = Strings.Right("00000000" & Enreg.Item("DET_RALRENIA_SALARIE"), 8)
                        Dim CLEF_RALRENIA_SALARIE As String = Strings.Right("00" & Enreg.Item("DET_RALRENIA_CLEF"), 2)
                        ' The name is padded on the right with spaces and cut to 60 characters, so
                        ' a longer name loses its end.
                        Dim NOM_PRENOM As String = Strings.Left(Enreg.Item("DET_NOM_PRENOM") & "                                                             ", 60)
                        Dim CIN As String = Strings.Right("00000000" & Enreg.Item("DET_CIN"), 8)
                        ' The quarterly total is written in thousandths, without a separator.
                        ' Example: 1234.5678 × 1000 = 1234567.8, Int gives 1234567, and padding
                        ' gives "0001234567".
                        Dim BRUT As String = Strings.Right("0000000000" & Int(Enreg.Item("DET_SAL_TOTAL") * 1000), 10)
                        Dim Chaine As String
                        Chaine = MATRICULE_RALRENIA & CODE_ETABLISSEMENT_PRINCIPAL & CODE_EXPLOITATION & CODE_TRIMESTRE & SUFFIXE_EXERCICE & PAGE & NUM & RALRENIA_SALARIE & CLEF_RALRENIA_SALARIE & NOM_PRENOM & CIN & BRUT & "          "
                        sw.WriteLine(Chaine)
                    Next
                    End Using
                    MsgBox("Votre fichier " & SaveFileDialog1.FileName & " a été généré avec succès.", MsgBoxStyle.Information)
                    Try
                        '**************************************************************************************************************************************
                        'Incrémentation Obligatoire en cas de version d'EVALUATION
                        '******************************************************************************************************************************************
                        Dim DOSSIER As Integer = CInt(Microsoft.VisualBasic.Right(My.Settings.lblCodeDossier, 1))
                        ' A dossier whose code ends in 1, 2 or 3 writes the value "DosMod" plus
                        ' that digit under HKEY_CURRENT_USER\SOFTWARE\ObteRio. The value is set
                        ' to MD55 of "N" repeated that many times. An ending of 0 passes this test
                        ' but matches no Case, so only the keys are created.
                        If DOSSIER <= 3 Then
                            Dim KEY As String = "DosMod" & DOSSIER
                            ' CreateSubKey opens the key when it already exists, so these two
                            ' calls are harmless on later runs.
                            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                            Select Case DOSSIER
                                Case 1
                                    My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(KEY, MD55("N"))
                                Case 2
                                    My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(KEY, MD55("NN"))
                                Case 3
                                    My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(KEY, MD55("NNN"))
                            End Select
                            My.Computer.Registry.CurrentUser.Close()
                        End If
                        '******************************************************************************************************************************************
                    Catch

                    End Try
                End If
            Catch ex As Exception
                ' Errors raised while opening or writing the file land here. The message names the
                ' 1-based line being written, or carries no line number when writing had not
                ' started.
                If i = -1 Then MsgBox(ex.Message) Else MsgBox(ex.Message & vbNewLine & "Erreur survenue à la ligne : " & i + 1)
            End Try
        End If
    End Sub

    Private Sub txtNomPrenom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomPrenom.GotFocus
        ' While the name box has focus, Enter triggers the beneficiary search instead of Valider.
        Me.AcceptButton = btnRechercheBenef
    End Sub

    Private Sub txtNomPrenom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomPrenom.LostFocus
        Me.AcceptButton = btnValider
    End Sub

    Private Sub txtNomPrenom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomPrenom.KeyDown
        '******************************************************************************************************************************************
        'Aide pour la recherche d'un bénéficiaire
        '******************************************************************************************************************************************
        If e.KeyCode = Keys.F9 Then LANCER_FORMULAIRE_RECHERCHE_BENEF()
    End Sub

    Private Sub btnRechercheBenef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechercheBenef.Click
        '******************************************************************************************************************************************
        'Aide pour la recherche d'un bénéficiaire
        '******************************************************************************************************************************************
        LANCER_FORMULAIRE_RECHERCHE_BENEF()
    End Sub

    Private Sub txtNomPrenom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNomPrenom.KeyPress
        '******************************************************************************************************************************************
        'Vérification de la nature des caractères saisie
        '******************************************************************************************************************************************
        SAISIE_ALPHANUM(sender, e, txtNomPrenom)

    End Sub

    Private Sub txtNomPrenom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomPrenom.Leave
        '******************************************************************************************************************************************
        'Validité des caractères saisis une fois le focus quitté
        '******************************************************************************************************************************************
        txtNomPrenom.Text = CONVERTIR_ALPHANUMERIQUE_ASCII(txtNomPrenom.Text)
    End Sub

    Private Sub txtNomPrenom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNomPrenom.TextChanged
        '******************************************************************************************************************************************
        'Vérifier la validité de l'enregistrement à chaque modification ou saisie
        '******************************************************************************************************************************************
        VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtCIN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCIN.KeyPress
        '******************************************************************************************************************************************
        'Vérification de la nature des caractères saisie
        '******************************************************************************************************************************************
        SAISIE_ALPHANUM(sender, e, txtCIN)

    End Sub

    Private Sub txtCIN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCIN.Leave
        '******************************************************************************************************************************************
        'Integration des Zéro et Validité des caractères saisis une fois le focus quitté
        '******************************************************************************************************************************************
        txtCIN.Text = Strings.Right("00000000" & txtCIN.Text, 8)
        txtCIN.Text = CONVERTIR_ALPHANUMERIQUE_ASCII(txtCIN.Text)
    End Sub

    Private Sub txtCIN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCIN.TextChanged
        '******************************************************************************************************************************************
        'Vérifier la validité de l'enregistrement à chaque modification ou saisie
        '******************************************************************************************************************************************
        VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtMatRALRENIANum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMatRALRENIANum.KeyPress
        '******************************************************************************************************************************************
        'Vérification de la nature des caractères saisie
        '******************************************************************************************************************************************
        SAISIE_DOUBLE(sender, e, txtMatRALRENIANum)

    End Sub

    Private Sub txtMatRALRENIANum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMatRALRENIANum.Leave
        '******************************************************************************************************************************************
        'Integration des Zéro et Validité des caractères saisis une fois le focus quitté
        '******************************************************************************************************************************************
        txtMatRALRENIANum.Text = Strings.Right("00000000" & txtMatRALRENIANum.Text, 8)
        txtMatRALRENIANum.Text = CONVERTIR_ALPHANUMERIQUE_ASCII(txtMatRALRENIANum.Text)
    End Sub

    Private Sub txtMatRALRENIANum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMatRALRENIANum.TextChanged
        '******************************************************************************************************************************************
        'Vérifier la validité de l'enregistrement à chaque modification ou saisie
        '******************************************************************************************************************************************
        VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtMatRALRENIAClef_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMatRALRENIAClef.KeyPress
        '******************************************************************************************************************************************
        'Vérification de la nature des caractères saisie
        '******************************************************************************************************************************************
        SAISIE_DOUBLE(sender, e, txtMatRALRENIAClef)

    End Sub

    Private Sub txtMatRALRENIAClef_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMatRALRENIAClef.Leave
        '******************************************************************************************************************************************
        'Integration des Zéro et Validité des caractères saisis une fois le focus quitté
        '******************************************************************************************************************************************
        txtMatRALRENIAClef.Text = Strings.Right("00" & txtMatRALRENIAClef.Text, 2)
        txtMatRALRENIAClef.Text = CONVERTIR_ALPHANUMERIQUE_ASCII(txtMatRALRENIAClef.Text)
    End Sub

    Private Sub txtMatRALRENIAClef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMatRALRENIAClef.TextChanged
        '******************************************************************************************************************************************
        'Vérifier la validité de l'enregistrement à chaque modification ou saisie
        '******************************************************************************************************************************************
        VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtBrut1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBrut1.KeyPress
        '******************************************************************************************************************************************
        'Vérification de la nature des caractères saisie
        '******************************************************************************************************************************************
        SAISIE_DOUBLE(sender, e, txtBrut1)

    End Sub

    Private Sub txtBrut1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrut1.Leave
        '******************************************************************************************************************************************
        'Integration des Zéro et Validité des caractères saisis une fois le focus quitté
        '******************************************************************************************************************************************
        FORMATAGE_MONETAIRE(txtBrut1, 3)
    End Sub

    Private Sub txtBrut1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBrut1.TextChanged
        '******************************************************************************************************************************************
        'Calcul Automatique du salaire brut trimestriel
        '******************************************************************************************************************************************
        If Double.TryParse(txtBrut1.Text, 0) And Double.TryParse(txtBrut2.Text, 0) And Double.TryParse(txtBrut3.Text, 0) Then
            txtBrutTotal.Text = Format(CDbl(txtBrut1.Text) + CDbl(txtBrut2.Text) + CDbl(txtBrut3.Text), "# ##0.000")
        End If
        VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtBrut2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBrut2.KeyPress
        '******************************************************************************************************************************************
        'Vérification de la nature des caractères saisie
        '******************************************************************************************************************************************
        SAISIE_DOUBLE(sender, e, txtBrut2)

    End Sub

    Private Sub txtBrut2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrut2.Leave
        '******************************************************************************************************************************************
        'Integration des Zéro et Validité des caractères saisis une fois le focus quitté
        '******************************************************************************************************************************************
        FORMATAGE_MONETAIRE(txtBrut2, 3)
    End Sub

    Private Sub txtBrut2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBrut2.TextChanged
        '******************************************************************************************************************************************
        'Calcul Automatique du salaire brut trimestriel
        '******************************************************************************************************************************************
        If Double.TryParse(txtBrut1.Text, 0) And Double.TryParse(txtBrut2.Text, 0) And Double.TryParse(txtBrut3.Text, 0) Then
            txtBrutTotal.Text = Format(CDbl(txtBrut1.Text) + CDbl(txtBrut2.Text) + CDbl(txtBrut3.Text), "# ##0.000")
        End If
        VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtBrut3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBrut3.KeyPress
        '******************************************************************************************************************************************
        'Vérification de la nature des caractères saisie
        '******************************************************************************************************************************************
        SAISIE_DOUBLE(sender, e, txtBrut3)

    End Sub

    Private Sub txtBrut3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrut3.Leave
        '******************************************************************************************************************************************
        'Integration des Zéro et Validité des caractères saisis une fois le focus quitté
        '******************************************************************************************************************************************
        FORMATAGE_MONETAIRE(txtBrut3, 3)
    End Sub

    Private Sub txtBrut3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBrut3.TextChanged
        '******************************************************************************************************************************************
        'Calcul Automatique du salaire brut trimestriel
        '******************************************************************************************************************************************
        If Double.TryParse(txtBrut1.Text, 0) And Double.TryParse(txtBrut2.Text, 0) And Double.TryParse(txtBrut3.Text, 0) Then
            txtBrutTotal.Text = Format(CDbl(txtBrut1.Text) + CDbl(txtBrut2.Text) + CDbl(txtBrut3.Text), "# ##0.000")
        End If
        VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtBrutTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBrutTotal.KeyPress
        '******************************************************************************************************************************************
        'Vérification de la nature des caractères saisie
        '******************************************************************************************************************************************
        SAISIE_DOUBLE(sender, e, txtBrutTotal)

    End Sub

    Private Sub txtBrutTotal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrutTotal.Leave
        '******************************************************************************************************************************************
        'Integration des Zéro et Validité des caractères saisis une fois le focus quitté
        '******************************************************************************************************************************************
        FORMATAGE_MONETAIRE(txtBrutTotal, 3)
    End Sub

    Private Sub txtBrutTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBrutTotal.TextChanged
        ' The total can also be typed directly. Only the next change to a month box recomputes it
        ' from the three months.
        VALIDITE_ABSOLUE_ENREGISTREMENT()
    End Sub

    Private Sub txtNumOrdre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumOrdre.TextChanged
        '=======================================================================================================================================================
        'Remplissage automatique de la fiche détail dans la base de données lorsqu'on sélectionne un enregistrement existant dans la datagridview
        '=======================================================================================================================================================
        Dim DTS02 As DataSet
        ' Runs on every change to the order number: typing, proposal, double-click, or after a
        ' save. The number is looked up among the current dossier, exercise, régime and quarter
        ' lines.
        DTS02 = DTS(My.Settings.lblPathMDB, "_003_DETAILS_ANNEXES", "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM, "DET_NUM_ORDRE", "=", txtNumOrdre.Text)
        Dim DETAIL_PDT_REC As DataTable
        DETAIL_PDT_REC = DTS02.Tables("_003_DETAILS_ANNEXES")
        Dim DTR02 As DataRow
        Dim INDEXDEPART As Integer
        INDEXDEPART = 0

        ' INDEXDEPART is always 0, so this branch is taken exactly when no row has this order
        ' number. The form then resets for a new line.
        If INDEXDEPART > DETAIL_PDT_REC.Rows.Count - 1 Then
            btnValider.Text = "&Ajouter"
            btnAnnuler.Text = "&Quitter"
            txtNomPrenom.Text = ""
            txtMatRALRENIANum.Text = ""
            txtMatRALRENIAClef.Text = ""
            txtCIN.Text = ""
            txtNumInterne.Text = ""
            ' Each amount is set to "0" and then formatted. Every assignment raises that box's
            ' TextChanged, so the total is recomputed along the way and validity is rechecked.
            txtBrut1.Text = "0"
            FORMATAGE_MONETAIRE(txtBrut1, 3)
            txtBrut2.Text = "0"
            FORMATAGE_MONETAIRE(txtBrut2, 3)
            txtBrut3.Text = "0"
            FORMATAGE_MONETAIRE(txtBrut3, 3)
            txtBrutTotal.Text = "0"
            FORMATAGE_MONETAIRE(txtBrutTotal, 3)
        Else
            ' With duplicate order numbers, only the first row returned is shown and edited.
            DTR02 = DETAIL_PDT_REC.Rows(0)

            ' Unlike the columns below, the name is not wrapped in Try. A failure here leaves the
            ' form in its previous mode.
            txtNomPrenom.Text = DTR02("DET_NOM_PRENOM")
            ' Each column is read in its own Try. Assigning DBNull to Text throws, and the Catch
            ' empties that box while the other boxes still load.
            Try
                txtMatRALRENIANum.Text = DTR02("DET_RALRENIA_SALARIE")
            Catch
                txtMatRALRENIANum.Text = ""
            End Try
            Try
                txtMatRALRENIAClef.Text = DTR02("DET_RALRENIA_CLEF")
            Catch
                txtMatRALRENIAClef.Text = ""
            End Try
            Try
                txtCIN.Text = DTR02("DET_CIN")
            Catch
                txtCIN.Text = ""
            End Try
            Try
                txtNumInterne.Text = DTR02("DET_NUM_INTERNE")
            Catch
                txtNumInterne.Text = ""
            End Try
            Try
                txtBrut1.Text = Format(DTR02("DET_SAL_BRUT1"), "# ##0.000")
            Catch
                txtBrut1.Text = ""
            End Try
            Try
                txtBrut2.Text = Format(DTR02("DET_SAL_BRUT2"), "# ##0.000")
            Catch
                txtBrut2.Text = ""
            End Try
            Try
                txtBrut3.Text = Format(DTR02("DET_SAL_BRUT3"), "# ##0.000")
            Catch
                txtBrut3.Text = ""
            End Try
            Try
                txtBrutTotal.Text = Format(DTR02("DET_SAL_TOTAL"), "# ##0.000")
            Catch
                txtBrutTotal.Text = ""
            End Try
            ' Switches both buttons so that Valider updates this row and Annuler drops the edit
            ' instead of closing the form.
            btnValider.Text = "&Modifier"
            btnAnnuler.Text = "&Annuler"
        End If
        VALIDITE_ABSOLUE_ENREGISTREMENT()

    End Sub

    Private Sub cntxtGEditer_Click(sender As System.Object, e As System.EventArgs) Handles cntxtGEditer.Click
        ' The context-menu Edit item runs the same steps as a double-click on the grid.
        dtgvDétails_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub dtgvDétails_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgvDétails.DoubleClick
        '=========================================================================================
        'Choisir l'enregistrement du trimestre par double Clic sur la grille récapitulative
        '=========================================================================================
        Try
            ' Copying column 4 of the current row into the order box loads that line through
            ' txtNumOrdre_TextChanged. When there is no current row, the empty Catch ignores the
            ' error.
            txtNumOrdre.Text = dtgvDétails.Item(4, dtgvDétails.CurrentRow.Index).Value
        Catch

        End Try
    End Sub

    Private Sub cntxtGSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtGSupprimer.Click
        '=========================================================================================
        'Supprimer l'enregistrement du trimestre
        '=========================================================================================
        Try
            'Si une sélection de lignes existe
            If dtgvDétails.SelectedRows.Count > 0 Then
                Dim MSG As Integer
                ' A single confirmation covers the whole selection. Answering No still reloads the
                ' grid and proposes a number below.
                MSG = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Voulez-vous continuer?", MsgBoxStyle.YesNo)
                If MSG = vbYes Then
                    '=========================================================================================================
                    'boucle pour parcourir toute la sélection en supprimant les enregistrements un par un de la BDD
                    For i As Integer = dtgvDétails.SelectedRows.Count - 1 To 0 Step -1
                        If dtgvDétails.SelectedRows(i).Visible = True Then
                            Dim LIGNE_ENREG As Integer
                            Dim NUM_ORDRE As String
                            LIGNE_ENREG = dtgvDétails.SelectedRows(i).Index
                            NUM_ORDRE = dtgvDétails.Item(4, LIGNE_ENREG).Value
                            ' Deletes by the full key: dossier, exercise, régime, quarter and the
                            ' row's order number.
                            SUPPRIMER_ENREGISTREMENT_DE_DATASET(My.Settings.lblPathMDB, "_003_DETAILS_ANNEXES", "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM, "DET_NUM_ORDRE", "=", NUM_ORDRE)
                        End If
                    Next i
                    '=========================================================================================================
                End If
            End If
            ' The grid is reloaded even when nothing was selected or the deletion was refused.
            DTS04 = DTS(My.Settings.lblPathMDB, MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM)
            With dtgvDétails
                .AutoGenerateColumns = True
                .DataSource = DTS04
                .DataMember = MATABLE
            End With

            '**************************************************************************************************************************************************************
            'Proposer d'ajouter le prochain enregistrement dans la suite logique et potentielle
            '**************************************************************************************************************************************************************
            Dim DTT06 As DataTable
            DTS06 = DTS(My.Settings.lblPathMDB, MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM)
            DTT06 = DTS06.Tables(MATABLE)
            Dim INDEXDEPART As Integer
            INDEXDEPART = 0
            ' INDEXDEPART is 0, so this is true only for an empty quarter, which then starts at
            ' "000001".
            If INDEXDEPART > DTT06.Rows.Count - 1 Then
                txtNumOrdre.Text = "000001"
                Exit Sub
            End If
            Dim lig As Long
            ' Reads the last row as returned, not the largest number. Its rightmost six characters
            ' are converted and incremented, so "000041" becomes "000042". The text change then
            ' resets the form to add mode.
            lig = CDbl(Strings.Right(DTT06.Rows(DTT06.Rows.Count - 1).Item("DET_NUM_ORDRE"), 6)) + 1
            txtNumOrdre.Text = Strings.Right("000000" & lig, 6)
            '**************************************************************************************************************************************************************
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SélectionnerToutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem.Click
        '=========================================================================================
        'Sélectionner toute la grille des enregistrements
        '=========================================================================================
        Try
            ' Multi-selection is turned on before every grid row is selected, so the delete item
            ' can act on all lines at once.
            dtgvDétails.MultiSelect = True
            For Each r As DataGridViewRow In dtgvDétails.Rows
                r.Selected = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Adds each régime id of the current dossier to the combo box. Existing items are not cleared,
    ''' so this only suits the single call made from Load.
    ''' </summary>
    Private Sub REMPLIR_COMBOBOX_REGIMES()
        TABLE_REGIME = "_002_REGIMES"
        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier)
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)
        Dim i As Integer
        For i = 0 To DTT_REGIME.Rows.Count - 1
            DTR_REGIME = DTT_REGIME.Rows(i)
            cmbRégimePaie.Items.Add(DTR_REGIME("RGM_ID_REGIME"))
        Next i
    End Sub
    Private Sub MODIFIER_LABEL_REGIME(ByVal REGIME_ID As String)
        TABLE_REGIME = "_002_REGIMES"
        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, "RGM_ID_REGIME", "=", REGIME_ID)
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)
        ' One matching régime shows its title. None shows a prompt. More than one shows a
        ' duplicate warning and leaves the label unchanged.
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
    ''' A new régime refreshes the label, rebinds the grid to that régime's lines and proposes a
    ''' next number. That proposal, through txtNumOrdre_TextChanged, reloads or clears the entry
    ''' fields.
    ''' </summary>
    Public Sub cmbRégimePaie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRégimePaie.SelectedIndexChanged
        MODIFIER_LABEL_REGIME(cmbRégimePaie.Text)
        REMPLIR_LA_GRILLE_DES_DONNEES()
        PROPOSITION_DU_PROCHAIN_NUMERO_LIGNE()
    End Sub
    Private Sub REMPLIR_LA_GRILLE_DES_DONNEES()

        ' The grid always shows the lines matching the current dossier, exercise, régime text and
        ' TRIMESTRE_FRM. With AutoGenerateColumns on, the columns match the table, which the
        ' column indexes set in Load depend on.
        DTS04 = DTS(My.Settings.lblPathMDB, MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM)
        With dtgvDétails
            .AutoGenerateColumns = True
            .DataSource = DTS04
            .DataMember = MATABLE
        End With
    End Sub
    Private Sub PROPOSITION_DU_PROCHAIN_NUMERO_LIGNE()
        '==================================================================================
        'Proposer le prochain numéro d'ordre potentiel
        '==================================================================================
        Dim DTT06 As DataTable
        ' Proposes the number after the last row returned, or "000001" for an empty quarter.
        ' Example: a last order number "000009" gives 9 + 1 = 10, shown as "000010". The delete
        ' handler repeats this same logic inline.
        DTS06 = DTS(My.Settings.lblPathMDB, MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", cmbRégimePaie.Text, "DET_TRIMESTRE", "=", TRIMESTRE_FRM)
        DTT06 = DTS06.Tables(MATABLE)
        Dim INDEXDEPART As Integer
        INDEXDEPART = 0
        If INDEXDEPART > DTT06.Rows.Count - 1 Then
            txtNumOrdre.Text = "000001"
        Else
            Dim lig As Long
            lig = CDbl(Strings.Right(DTT06.Rows(DTT06.Rows.Count - 1).Item("DET_NUM_ORDRE"), 6)) + 1
            txtNumOrdre.Text = Strings.Right("000000" & lig, 6)
        End If
    End Sub

    Private Sub btnDupliquer_Click(sender As System.Object, e As System.EventArgs) Handles btnDupliquer.Click
        '=========================================================================================================================================
        'Initialisation des variables dans le nouveau formulaire de Duplication pour lui passer les variables en cours pour la Destination
        '=========================================================================================================================================
        frmDupliquer.TRIMESTRE_DESTINATION = TRIMESTRE_FRM
        frmDupliquer.REGIME_DESTINATION = cmbRégimePaie.Text
        frmDupliquer.ANNEE_DESTINATION = My.Settings.lblExercice_En_Cours
        frmDupliquer.Show()
        '=========================================================================================================================================
    End Sub
    ''' <summary>
    ''' Propriété de la form permettant de connaitre le TextBox Source du Menu Contextuel
    ''' </summary>
    ''' <remarks></remarks>
    Private _TEXTBOX_SOURCE_CONTROL As TextBox

    ''' <summary>
    ''' Subroutine de sélection de tout le texte dans un TextBox
    ''' </summary>
    ''' <param name="_TEXTBOX">TextBox dans lequel on veut sélectionner tout le contenu</param>
    ''' <remarks></remarks>
    Private Sub SELECTIONNER_TOUT(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.SelectAll()
    End Sub

    ''' <summary>
    ''' Subroutine qui permet de coller dans le TextBox ce qui est dans le presse-papier
    ''' </summary>
    ''' <param name="_TEXTBOX">TextBox Source</param>
    ''' <remarks></remarks>
    Private Sub COLLER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Paste()
    End Sub

    ''' <summary>
    ''' Subroutine qui permet de Couper le contenu du TextBox
    ''' </summary>
    ''' <param name="_TEXTBOX">TextBox source</param>
    ''' <remarks></remarks>
    Private Sub COUPER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Cut()
    End Sub

    ''' <summary>
    ''' Subroutine qui permet de Copier le contenu d'un TextBox
    ''' </summary>
    ''' <param name="_TEXTBOX">TextBox source</param>
    ''' <remarks></remarks>
    Private Sub COPIER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Copy()
    End Sub

    Private Sub CollerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CollerToolStripMenuItem.Click

        ' _TEXTBOX_SOURCE_CONTROL holds the last of the nine entry boxes to get focus. Each
        ' context-menu item acts on that box, even if focus has since moved elsewhere.
        COLLER(_TEXTBOX_SOURCE_CONTROL)

    End Sub

    Private Sub SélectionnerToutToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem1.Click

        SELECTIONNER_TOUT(_TEXTBOX_SOURCE_CONTROL)

    End Sub

    Private Sub CouperToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CouperToolStripMenuItem.Click

        COUPER(_TEXTBOX_SOURCE_CONTROL)

    End Sub

    Private Sub CopierToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopierToolStripMenuItem.Click

        COPIER(_TEXTBOX_SOURCE_CONTROL)

    End Sub

    ''' <summary>
    ''' This handler lists txtNomPrenom.GotFocus like the others, so that box also runs
    ''' txtNomPrenom_GotFocus. The order number box is not listed and never becomes the menu target.
    ''' </summary>
    Private Sub AnyTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomPrenom.GotFocus, txtCIN.GotFocus, txtMatRALRENIANum.GotFocus, txtMatRALRENIAClef.GotFocus, txtBrut1.GotFocus, txtBrut2.GotFocus, txtBrut3.GotFocus, txtBrutTotal.GotFocus, txtNumInterne.GotFocus
        '******************************************************************************************************************************************************************************
        'Lors de l'activation de l'un des TextBox, cette procédure :
        '   1) va se charger de sélectionner automatique la totalité du contenu du textBox, et
        '   2) dire au programme que ce textbox a été le dernier actif afin d'être pris en compte
        '      la sélection ou la saisie du menu contextuel des textbox (variable _TEXTBOX_SOURCE_CONTROL)
        '******************************************************************************************************************************************************************************
        _TEXTBOX_SOURCE_CONTROL = sender
        ' Selecting all the text on focus means typing replaces the whole value. This matters for
        ' the zero-padded and formatted boxes.
        _TEXTBOX_SOURCE_CONTROL.SelectAll()
    End Sub

End Class
