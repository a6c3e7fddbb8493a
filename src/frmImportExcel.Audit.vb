' Audits the rows loaded into dtgvImportFromExcel before import, using one rule set chosen by the
' form's ANNEXE value (A1 to A6, plus one set shared by T1 to T4). The chosen set first checks by
' header text that its required columns exist, and stops with a message box if any is missing. It
' then makes sure the grid's last column is a Commentaire column. Next it walks every visible row
' column by column, writes the message for an offending cell into that last column, and colors the
' row red, green or blue. Only a pass that reaches its end enables btnImporterDonnées.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports ObteRio.ConnexionBDD
Imports CrystalDecisions.Shared

Partial Public Class frmImportExcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the audit button is clicked. The ANNEXE blocks are separate If statements, not an
    ''' ElseIf chain, but they test distinct values, so at most one block runs per click. A value
    ''' matching none of them leaves the grid, the progress bar and the import button untouched.
    ''' Every block changes the grid in place (column added, row colors, comment text), so clicking
    ''' again re-audits the already marked grid and overwrites earlier results for visible rows.
    ''' </summary>
    Private Sub btnAuditerLIgnes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAuditerLIgnes.Click

        ' Any exception raised inside a block ends the whole pass at that point and is reported by
        ' the message box in the final Catch. Rows already processed keep the color and comment
        ' they received, and later rows keep whatever they had before. btnImporterDonnées is not
        ' enabled by that pass, because the enabling line sits after the row loop.
        Try
            '////////////////////------ Annexe 01 ------////////////////////
            If ANNEXE = "A1" Then

                '//// Tester les colonnes obligatoires
                Dim Colonne_TI As Boolean = False
                ' Each flag stands for one required header of this annex and starts False. The
                ' loop below sets it when a column's header text equals the literal. A header seen
                ' twice just sets the same flag again, so duplicate columns are not rejected here.
                Dim Colonne_NI As Boolean = False
                Dim Colonne_NP As Boolean = False
                Dim Colonne_PS As Boolean = False
                Dim Colonne_Adresse As Boolean = False
                Dim Colonne_SF As Boolean = False
                Dim Colonne_RI As Boolean = False
                Dim Colonne_RS As Boolean = False

                ' Presence is judged on HeaderText, the caption shown in the grid, not on the
                ' column Name. Other columns fall through every branch and do not affect the
                ' outcome. That includes a Commentaire column left by an earlier pass and optional
                ' ones such as Nb. Enfants or Date Début.
                For Each COL As DataGridViewColumn In dtgvImportFromExcel.Columns
                    Dim Nom_Column As String = COL.HeaderText

                    If Nom_Column = "Type Identifiant" Then
                        Colonne_TI = True

                    ElseIf Nom_Column = "Num. Ident." Then
                        Colonne_NI = True

                    ElseIf Nom_Column = "Nom & Prénom" Then
                        Colonne_NP = True

                    ElseIf Nom_Column = "Poste" Then
                        Colonne_PS = True

                    ElseIf Nom_Column = "Adresse" Then
                        Colonne_Adresse = True

                    ElseIf Nom_Column = "Sit. Familiale" Then
                        Colonne_SF = True

                    ElseIf Nom_Column = "Rev. Imposable" Then
                        Colonne_RI = True

                    ElseIf Nom_Column = "R/S" Then
                        Colonne_RS = True


                    End If
                Next

                ' One missing header is enough to stop, because the test ORs all eight flags. The
                ' exit happens before the Commentaire column is added and before any row is read,
                ' so a rejected sheet leaves the grid exactly as loaded.
                If Colonne_Adresse = False Or _
                Colonne_NI = False Or _
                Colonne_RS = False Or _
                Colonne_RI = False Or _
                Colonne_NP = False Or _
                Colonne_PS = False Or _
                Colonne_SF = False Or _
                Colonne_TI = False Then

                    ' The message always lists the full set of eight required headers, not only
                    ' the missing ones, so the user has to compare the list with the sheet.
                    MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & vbNewLine & vbNewLine & _
                    "- Type Identifiant" & vbNewLine & _
                    "- Num. Ident." & vbNewLine & _
                    "- Nom & Prénom" & vbNewLine & _
                    "- Poste" & vbNewLine & _
                    "- Adresse" & vbNewLine & _
                    "- Sit. Familiale" & vbNewLine & _
                    "- Rev. Imposable" & vbNewLine & _
                    "- R/S")

                    ' Exit Sub leaves the handler entirely and skips the enabling of
                    ' btnImporterDonnées, which keeps whatever state it had before the click.
                    Exit Sub
                End If

                '//// Testing column
                If dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText <> "Commentaire" Then
                    ' All messages below go to the cell at index ColumnCount - 1, so the audit
                    ' relies on the Commentaire column being the last one. Only the last column's
                    ' header is tested. On a second click it is found and not added again. On a
                    ' first click, a sheet whose own last column is titled Commentaire has that
                    ' column reused and its cells overwritten.
                    dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                    ' DisplayedCells makes the new column widen to fit the messages in the rows
                    ' currently on screen.
                    dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If

                '//// AUDIT VALEURS
                For Row = 0 To dtgvImportFromExcel.Rows.Count - 1

                    ' Progress is the share of rows reached, scaled to 0–100. With 4 rows, row
                    ' index 1 gives (2 / 4) * 100 = 50. With 3 rows, row 0 gives 33.33…, which the
                    ' implicit conversion to the Integer Value rounds to 33. The last row always
                    ' gives exactly 100, and an empty grid never enters the loop, so there is no
                    ' division by zero.
                    ProgressBar1.Value = ((Row + 1) / dtgvImportFromExcel.Rows.Count) * 100

                    ' Hidden rows are skipped outright. They are neither checked nor recolored,
                    ' and any comment from an earlier pass stays in their Commentaire cell.
                    If dtgvImportFromExcel.Rows(Row).Visible = True Then

                        ' Per-row outcome flags, reset for every row. When the row is colored
                        ' after the column loop, an error outranks a correction, so a row with
                        ' both ends red.
                        Dim Erreur_de_validation As Boolean = False
                        Dim Correction_de_validation As Boolean = False
                        Dim Red_de_20_existe As Boolean = False
                        ' These two amounts feed the cumulative check after the column loop. Each
                        ' stays 0 when its column is absent, when its cell does not parse, or when
                        ' an earlier error ends the column loop before its column is reached. A 0
                        ' never triggers that check.
                        Dim Montant_Red15 As Double = 0
                        Dim Montant_Red20 As Double = 0

                        ' Columns are visited in grid order. Each failing error check writes its
                        ' message and uses Exit For, which leaves only this column loop, so the
                        ' first error in column order is the one reported and later columns of
                        ' that row go unchecked. Correction checks do not exit, so a later message
                        ' replaces an earlier correction message in the same cell. For example, an
                        ' unparsable Nb. Enfants placed before an empty Adresse ends with the
                        ' Adresse message and a red row.
                        For Column = 0 To dtgvImportFromExcel.Columns.Count - 1

                            ' Value checks here key on the same header text the presence check
                            ' used, so every required column found above is also checked below.
                            Dim Titre_colonne As String = dtgvImportFromExcel.Columns(Column).HeaderText

                            If Titre_colonne = "Type Identifiant" Then
                                ' The cell must equal "2" or "3"; anything else, an empty cell
                                ' included, is an error. Types "1" and "4", accepted by other rule
                                ' sets in this handler, are rejected under this annex.
                                If dtgvImportFromExcel.Item(Column, Row).Value <> "2" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "3" Then

                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Type Identifiant' doit être égal à 2 ou à 3 (CIN/Passeport)."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Num. Ident." Then
                                ' The cell Value is an Object compared with a string. In VB an
                                ' empty string and Nothing both compare equal to "", so a blank
                                ' cell and a cell with no value fail alike. A value made only of
                                ' spaces is not equal to "" and passes.
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Nom & Prénom" Then
                                ' Nom & Prénom, Adresse and Poste below follow the same emptiness
                                ' rule, and the first blank one in column order is the one
                                ' reported.
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nom & Prénom' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Adresse" Then
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Adresse' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Poste" Then
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Poste' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Sit. Familiale" Then
                                ' Sit. Familiale accepts exactly the four strings "1" to "4". A
                                ' value such as "5" or "0", or an empty cell, is an error.
                                If dtgvImportFromExcel.Item(Column, Row).Value <> "1" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "2" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "3" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "4" Then

                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Situation Familiale' doit être égal à 1 / 2 / 3 ou 4."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Nb. Enfants" Then
                                ' Nb. Enfants is optional for this annex. A value that does not
                                ' parse as a whole number, such as "", "2.5" or "deux", is only a
                                ' correction: the row is marked for green and the comment
                                ' announces the 0. The cell itself is not changed here, and the
                                ' scan goes on to the next column.
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Integer = 0

                                If Integer.TryParse(Value_cellule, Valeur_double) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nb. Enfants' va être remplacé par '0'."
                                End If

                            ElseIf Titre_colonne = "Date Début" Then
                                ' The accepted range is the whole calendar year held in
                                ' My.Settings.lblExercice_En_Cours. It is built as day/month/year
                                ' strings and converted to Date with the current culture. With a
                                ' setting of 2023 the bounds are 01/01/2023 and 31/12/2023, both
                                ' inclusive.
                                Dim premier_jour As Date = "01/01/" & My.Settings.lblExercice_En_Cours
                                Dim dernier_jour As Date = "31/12/" & My.Settings.lblExercice_En_Cours
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim value_Date As Date = Now.Date

                                ' There are two outcomes. An unparsable cell (empty, or text like
                                ' "abc") is a correction that announces the first day of the year.
                                ' A real date outside the year is an error that stops the row.
                                ' With a 2023 setting, "abc" gives green with 01/01/2023 in the
                                ' message, while "15/03/2022" gives red.
                                If Date.TryParse(Value_cellule, value_Date) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Date Début' sera remplacé par : " & premier_jour

                                ElseIf Not (CDate(dtgvImportFromExcel.Item(Column, Row).Value) >= premier_jour And _
                                CDate(dtgvImportFromExcel.Item(Column, Row).Value) <= dernier_jour) Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Date Début' doit être incluse dans l'intervalle de l'exercice en-cours."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Date Fin" Then
                                ' Date Fin follows the same rules as Date Début, except that an
                                ' unparsable cell is announced as replaced by the last day of the
                                ' year, 31/12/2023 for a 2023 setting.
                                Dim premier_jour As Date = "01/01/" & My.Settings.lblExercice_En_Cours
                                Dim dernier_jour As Date = "31/12/" & My.Settings.lblExercice_En_Cours
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim value_Date As Date = Now.Date

                                If Date.TryParse(Value_cellule, value_Date) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Date Fin' sera remplacé par : " & dernier_jour

                                ElseIf Not (CDate(dtgvImportFromExcel.Item(Column, Row).Value) >= premier_jour And _
                                CDate(dtgvImportFromExcel.Item(Column, Row).Value) <= dernier_jour) Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Date Fin' doit être incluse dans l'intervalle de l'exercice en-cours."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Nb. Jours" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Integer = 0

                                ' Nb. Jours is handled like Nb. Enfants: a value that is not a
                                ' whole number is a correction, and the message names the fixed
                                ' value 312 as the replacement.
                                If Integer.TryParse(Value_cellule, Valeur_double) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nbre de jours' sera remplacé par '312'."
                                End If

                            ElseIf Titre_colonne = "Rev. Imposable" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                ' Rev. Imposable is required for this annex. Unlike the optional
                                ' amount columns below, a value that Double.TryParse rejects, an
                                ' empty cell included, is an error rather than a correction.
                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Revenu Imposable' doit être de type double."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Avantages en nature" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                ' The optional amounts Avantages en nature, Rev. Réinvesti and
                                ' Redevance only raise a correction when unparsable. Their comment
                                ' announces zero, and the row keeps scanning.
                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Avantages en nature' sera remplacé par '0,000'."
                                End If

                            ElseIf Titre_colonne = "Brut Imposable" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                ' For Brut Imposable the announced replacement is derived from
                                ' other columns. For example, Rev. Imposable 1000 and Avantages en
                                ' nature 200 would give 1200. Nothing is computed or written to
                                ' the amount cell here; only the message is set.
                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Mnt Brut Imposable' sera remplacé par la somme du revenu imposable et des avantages en nature."
                                End If

                            ElseIf Titre_colonne = "Rev. Réinvesti" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Revenu Réinvesti' sera remplacé par '0,000'."
                                End If

                            ElseIf Titre_colonne = "R/S" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                ' R/S is required, so an unparsable value is an error. A parsable
                                ' one is kept in Montant_Red15 for the cumulative check, by
                                ' converting the cell again with CDbl.
                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Retenue à la source' doit être de type double."
                                    Exit For
                                Else
                                    Montant_Red15 = CDbl(dtgvImportFromExcel.Item(Column, Row).Value)
                                End If

                            ElseIf Titre_colonne = "Retenue 20%" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                ' Retenue 20% is optional: an unparsable value is a correction,
                                ' while a parsable one is kept in Montant_Red20 for the cumulative
                                ' check.
                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Retenue de 20%' sera remplacé par '0,000'."
                                Else
                                    Montant_Red20 = CDbl(dtgvImportFromExcel.Item(Column, Row).Value)
                                End If

                            ElseIf Titre_colonne = "Redevance" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Correction_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Redevance' sera remplacé par '0,000'."
                                End If

                            ElseIf Titre_colonne = "Salaire Net" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Correction_de_validation = True
                                    ' Salaire Net's announced replacement is also derived. With
                                    ' Brut Imposable 1200 and withholdings totalling 150, the
                                    ' message describes 1050. As with the other corrections, the
                                    ' amount cell is left as it is.
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Salaire Net' va être remplacé par la différence entre le brut imposable et la somme des retenues à la source."
                                End If

                            End If
                        Next

                        ' A row may carry only one of the two withholding kinds, and both amounts
                        ' strictly positive is an error. R/S 120 with Retenue 20% 30 is red, while
                        ' either one at 0 passes. This check runs after the column loop even when
                        ' the loop ended early, and its message replaces whatever comment the loop
                        ' left.
                        If Montant_Red20 > 0 Then
                            If Montant_Red15 > 0 Then
                                Erreur_de_validation = True
                                dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Cumul de deux types de Retenues sur une même ligne."
                            End If
                        End If

                        ' Coloring applies the precedence: red for any error, green for
                        ' corrections only, blue when nothing was found.
                        If Erreur_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Red

                        ElseIf Correction_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Green

                        Else
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Blue
                            ' A clean row has its comment cleared, so a message left on the same
                            ' row by an earlier pass does not remain. Red and green rows keep the
                            ' last message written during this pass.
                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = ""
                        End If
                    End If
                Next

                ' The import button is enabled once every row has been visited, however many rows
                ' ended red. Reaching this line only requires that the required columns were
                ' present and that nothing threw.
                btnImporterDonnées.Enabled = True

            End If

            '////////////////////------ Annexe 02 ------////////////////////
            If ANNEXE = "A2" Then

                '//// Tester les colonnes obligatoires
                Dim Colonne_TI As Boolean = False
                Dim Colonne_NI As Boolean = False
                ' Annex A2 needs five identity columns, plus R/S opérée, Mnt. Net Servi and at
                ' least one amount base column. Colonne_Assiette stands for that whole base group.
                Dim Colonne_RS_Social As Boolean = False
                Dim Colonne_ACTIVITE As Boolean = False
                Dim Colonne_ADRESSE As Boolean = False
                Dim Colonne_Assiette As Boolean = False
                Dim Colonne_RS As Boolean = False
                Dim Colonne_MNT_NET As Boolean = False

                For Each COL As DataGridViewColumn In dtgvImportFromExcel.Columns
                    Dim Nom_Column As String = COL.HeaderText

                    If Nom_Column = "Type Identifiant" Then
                        Colonne_TI = True

                    ElseIf Nom_Column = "Num. Ident." Then
                        Colonne_NI = True

                    ElseIf Nom_Column = "Raison Sociale" Then
                        Colonne_RS_Social = True

                    ElseIf Nom_Column = "Activité" Then
                        Colonne_ACTIVITE = True

                    ElseIf Nom_Column = "Adresse" Then
                        Colonne_ADRESSE = True

                        '//// Les colonnes d'assiettes
                    ElseIf Nom_Column = "Honoraire 15%" Or _
                    Nom_Column = "Commissions 15%" Or _
                    Nom_Column = "Courtages 15%" Or _
                    Nom_Column = "Loyers 15%" Or _
                    Nom_Column = "Rémun. Act. N. Commerc. 15%" Or _
                    Nom_Column = "Honoraire Régime réel 5%" Or _
                    Nom_Column = "Jetons de présence 20%" Or _
                    Nom_Column = "Salariés occasionnels 15%" Or _
                    Nom_Column = "Plus-value immobilière 2,5%" Or _
                    Nom_Column = "Loyers des hôtels 5%" Or _
                    Nom_Column = "Rémunérations Artistes et créateurs 5%" Or _
                    Nom_Column = "Honoraire Bur. Etud. Export 2,5%" = True Then
                        ' Any one of the twelve listed base headers satisfies the group. A sheet
                        ' with only Loyers 15% passes, while one with none of them is rejected.
                        ' Headers are matched exactly, including the comma in 2,5%.
                        Colonne_Assiette = True

                    ElseIf Nom_Column = "R/S opérée" Then
                        Colonne_RS = True

                    ElseIf Nom_Column = "Mnt. Net Servi" Then
                        Colonne_MNT_NET = True

                    End If
                Next

                ' All eight conditions must hold. The message below names the base columns as one
                ' group, because a single one is enough.
                If Colonne_ADRESSE = False Or _
                Colonne_NI = False Or _
                Colonne_Assiette = False Or _
                Colonne_RS = False Or _
                Colonne_ACTIVITE = False Or _
                Colonne_RS_Social = False Or _
                Colonne_MNT_NET = False Or _
                Colonne_TI = False Then

                    MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & vbNewLine & vbNewLine & _
                    "- Type Identifiant" & vbNewLine & _
                    "- Num. Ident." & vbNewLine & _
                    "- Raison Sociale" & vbNewLine & _
                    "- Activité" & vbNewLine & _
                    "- Adresse" & vbNewLine & _
                    "- Une des colonnes d'assiette - Montant Brut" & vbNewLine & _
                    "- Retenue à la source" & vbNewLine & _
                    "- Montant Net Servi")

                    Exit Sub
                End If

                '//// Testing column
                If dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText <> "Commentaire" Then
                    ' Same Commentaire rule as annex A1: the column is reused when already last
                    ' and appended otherwise, and every message below lands in that last column.
                    dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                    dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If

                '//// AUDIT VALEURS
                For Row = 0 To dtgvImportFromExcel.Rows.Count - 1

                    ProgressBar1.Value = ((Row + 1) / dtgvImportFromExcel.Rows.Count) * 100

                    If dtgvImportFromExcel.Rows(Row).Visible = True Then

                        ' Every check in this block is an error check that ends the row's scan
                        ' with Exit For.
                        Dim Erreur_de_validation As Boolean = False
                        Dim Correction_de_validation As Boolean = False

                        ' Because each error exits, scan order decides which message a row shows.
                        ' With an invalid type and an empty Adresse on the same row, the reported
                        ' one is whichever of the two columns comes first in the grid.
                        For Column = 0 To dtgvImportFromExcel.Columns.Count - 1

                            Dim Titre_colonne As String = dtgvImportFromExcel.Columns(Column).HeaderText

                            If Titre_colonne = "Type Identifiant" Then
                                ' Here identity types "1" to "4" are all accepted; the message
                                ' lists them as M.F / CIN / Passeport / Autre.
                                If dtgvImportFromExcel.Item(Column, Row).Value <> "1" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "2" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "3" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "4" Then

                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Type Identifiant' doit être égal à 1, 2, 3 ou à 4 (M.F / CIN / Passeport / Autre)."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Num. Ident." Then
                                Try
                                    ' The number is validated together with its type by
                                    ' TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE, and a False
                                    ' result becomes an error. Both cells are fetched by column
                                    ' Name, DET_IDENT_TYPE and DET_IDENT_NUM, not by header and
                                    ' not by the current Column index. If no column has one of
                                    ' those names, the lookup throws. The Catch turns that, like
                                    ' any exception from the validator, into the same error, so
                                    ' each visible row reaching this column is marked red.
                                    Erreur_de_validation = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE(dtgvImportFromExcel.Item("DET_IDENT_TYPE", Row).Value, _
                                    dtgvImportFromExcel.Item("DET_IDENT_NUM", Row).Value) = False

                                    If Erreur_de_validation = True Then
                                        dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                    Exit For
                                End Try

                            ElseIf Titre_colonne = "Raison Sociale" Then
                                ' Raison Sociale, Adresse and Activité must each be non-empty, and
                                ' the first blank one in column order is reported.
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nom & Prénom' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Adresse" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Adresse' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Activité" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Poste' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Honoraire 15%" Or _
                            Titre_colonne = "Commissions 15%" Or _
                            Titre_colonne = "Courtages 15%" Or _
                            Titre_colonne = "Loyers 15%" Or _
                            Titre_colonne = "Rémun. Act. N. Commerc. 15%" Or _
                            Titre_colonne = "Honoraire Régime réel 5%" Or _
                            Titre_colonne = "Jetons de présence 20%" Or _
                            Titre_colonne = "Salariés occasionnels 15%" Or _
                            Titre_colonne = "Plus-value immobilière 2,5%" Or _
                            Titre_colonne = "Loyers des hôtels 5%" Or _
                            Titre_colonne = "Rémunérations Artistes et créateurs 5%" Or _
                            Titre_colonne = "Honoraire Bur. Etud. Export 2,5%" Or _
                            Titre_colonne = "R/S opérée" Or _
                            Titre_colonne = "Mnt. Net Servi" Then

                                ' The base columns and the two totals, R/S opérée and Mnt. Net
                                ' Servi, must all parse as Double, and the message names the
                                ' offending header. Double.TryParse rejects an empty string, which
                                ' is why the message asks for 0 in empty cells: "" makes the row
                                ' red, while "0" passes. Parsing follows the current culture's
                                ' number format.
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = _
                                    "Le champs '" & dtgvImportFromExcel.Columns(Column).HeaderText & "' doit être de type double. Remplacez les champs vides par des 0"
                                    Exit For
                                End If
                            End If
                        Next

                        If Erreur_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Red
                        ElseIf Correction_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Green
                        Else
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Blue
                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = ""
                        End If

                    End If
                Next

                btnImporterDonnées.Enabled = True
                ' Unlike annex A1, this block sets the Commentaire column's autosize mode again
                ' after every pass. A column that already existed before this click therefore also
                ' sizes to the displayed messages.
                dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            End If

            '////////////////////------ Annexe 03 ------////////////////////
            If ANNEXE = "A3" Then

                '//// Tester les colonnes obligatoires
                Dim Colonne_TI As Boolean = False
                Dim Colonne_NI As Boolean = False
                Dim Colonne_RS_Social As Boolean = False
                Dim Colonne_ACTIVITE As Boolean = False
                Dim Colonne_ADRESSE As Boolean = False
                ' Annex A3 uses the same required identity and total columns as A2. Its base group
                ' for Colonne_Assiette has only three interest headers.
                Dim Colonne_Assiette As Boolean = False
                Dim Colonne_RS As Boolean = False
                Dim Colonne_MNT_NET As Boolean = False

                For Each COL As DataGridViewColumn In dtgvImportFromExcel.Columns
                    Dim Nom_Column As String = COL.HeaderText

                    If Nom_Column = "Type Identifiant" Then
                        Colonne_TI = True

                    ElseIf Nom_Column = "Num. Ident." Then
                        Colonne_NI = True

                    ElseIf Nom_Column = "Raison Sociale" Then
                        Colonne_RS_Social = True

                    ElseIf Nom_Column = "Activité" Then
                        Colonne_ACTIVITE = True

                    ElseIf Nom_Column = "Adresse" Then
                        Colonne_ADRESSE = True

                        '//// Les colonnes d'assiettes
                    ElseIf Nom_Column = "Int. Cpt. Spéciaux d'épargne 20%" Or _
                    Nom_Column = "Int. Autres Cap. MObiliers 20%" Or _
                    Nom_Column = "Int. Bques non établies 5%" = True Then
                        ' Any one of these three headers satisfies the base requirement. A sheet
                        ' that carries only A2's base columns is rejected here.
                        Colonne_Assiette = True

                    ElseIf Nom_Column = "R/S opérée" Then
                        Colonne_RS = True

                    ElseIf Nom_Column = "Mnt. Net Servi" Then
                        Colonne_MNT_NET = True

                    End If
                Next

                If Colonne_ADRESSE = False Or _
                Colonne_NI = False Or _
                Colonne_Assiette = False Or _
                Colonne_RS = False Or _
                Colonne_ACTIVITE = False Or _
                Colonne_RS_Social = False Or _
                Colonne_MNT_NET = False Or _
                Colonne_TI = False Then

                    MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & vbNewLine & vbNewLine & _
                    "- Type Identifiant" & vbNewLine & _
                    "- Num. Ident." & vbNewLine & _
                    "- Raison Sociale" & vbNewLine & _
                    "- Activité" & vbNewLine & _
                    "- Adresse" & vbNewLine & _
                    "- Une des colonnes d'assiette - Montant Brut" & vbNewLine & _
                    "- Retenue à la source" & vbNewLine & _
                    "- Montant Net Servi")

                    Exit Sub
                End If

                '//// Testing column
                If dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText <> "Commentaire" Then
                    dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                    dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If

                '//// AUDIT VALEURS
                For Row = 0 To dtgvImportFromExcel.Rows.Count - 1

                    ProgressBar1.Value = ((Row + 1) / dtgvImportFromExcel.Rows.Count) * 100

                    If dtgvImportFromExcel.Rows(Row).Visible = True Then

                        Dim Erreur_de_validation As Boolean = False
                        Dim Correction_de_validation As Boolean = False

                        For Column = 0 To dtgvImportFromExcel.Columns.Count - 1

                            Dim Titre_colonne As String = dtgvImportFromExcel.Columns(Column).HeaderText

                            If Titre_colonne = "Type Identifiant" Then
                                ' Identity types "1" to "4" are accepted, as in A2.
                                If dtgvImportFromExcel.Item(Column, Row).Value <> "1" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "2" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "3" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "4" Then

                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Type Identifiant' doit être égal à 1, 2, 3 ou à 4 (M.F / CIN / Passeport / Autre)."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Num. Ident." Then
                                Try
                                    ' As in A2, type and number come from the columns named
                                    ' DET_IDENT_TYPE and DET_IDENT_NUM. A False result or any
                                    ' exception is reported with the same message and stops the
                                    ' row.
                                    Erreur_de_validation = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE(dtgvImportFromExcel.Item("DET_IDENT_TYPE", Row).Value, _
                                    dtgvImportFromExcel.Item("DET_IDENT_NUM", Row).Value) = False

                                    If Erreur_de_validation = True Then
                                        dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                    Exit For
                                End Try

                            ElseIf Titre_colonne = "Raison Sociale" Then
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nom & Prénom' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Adresse" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Adresse' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Activité" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Poste' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Int. Cpt. Spéciaux d'épargne 20%" Or _
                            Titre_colonne = "Int. Autres Cap. MObiliers 20%" Or _
                            Titre_colonne = "Int. Bques non établies 5%" Or _
                            Titre_colonne = "R/S opérée" Or _
                            Titre_colonne = "Mnt. Net Servi" Then

                                ' Only the three interest bases plus R/S opérée and Mnt. Net Servi
                                ' get the numeric check here. A base header from another annex
                                ' that happens to be present is not examined.
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = _
                                    "Le champs '" & dtgvImportFromExcel.Columns(Column).HeaderText & "' doit être de type double. Remplacez les champs vides par des 0"
                                    Exit For
                                End If
                            End If
                        Next

                        If Erreur_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Red
                        ElseIf Correction_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Green
                        Else
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Blue
                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = ""
                        End If

                    End If
                Next

                btnImporterDonnées.Enabled = True
                ' The autosize mode is reapplied after the pass, as in A2, whether or not the
                ' Commentaire column was just added.
                dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            End If

            '////////////////////------ Annexe 04 ------////////////////////
            If ANNEXE = "A4" Then

                '//// Tester les colonnes obligatoires
                Dim Colonne_TI As Boolean = False
                Dim Colonne_NI As Boolean = False
                Dim Colonne_RS_Social As Boolean = False
                Dim Colonne_ACTIVITE As Boolean = False
                Dim Colonne_ADRESSE As Boolean = False
                ' Annex A4 requires the same identity and total columns, with its own group of
                ' twelve base headers. Some, such as Jetons de présence 20% and Honoraire 15%,
                ' also appear in A2's group. Plus-value immob. 2,5% is spelled differently from
                ' A2's Plus-value immobilière 2,5%, and only this shorter form counts here.
                Dim Colonne_Assiette As Boolean = False
                Dim Colonne_RS As Boolean = False
                Dim Colonne_MNT_NET As Boolean = False

                For Each COL As DataGridViewColumn In dtgvImportFromExcel.Columns
                    Dim Nom_Column As String = COL.HeaderText

                    If Nom_Column = "Type Identifiant" Then
                        Colonne_TI = True

                    ElseIf Nom_Column = "Num. Ident." Then
                        Colonne_NI = True

                    ElseIf Nom_Column = "Raison Sociale" Then
                        Colonne_RS_Social = True

                    ElseIf Nom_Column = "Activité" Then
                        Colonne_ACTIVITE = True

                    ElseIf Nom_Column = "Adresse" Then
                        Colonne_ADRESSE = True

                        '//// Les colonnes d'assiettes
                    ElseIf Nom_Column = "Honoraire 15%" Or _
                    Nom_Column = "Commissions 15%" Or _
                    Nom_Column = "Courtages 15%" Or _
                    Nom_Column = "Loyers 15%" Or _
                    Nom_Column = "Rémun. Act. N. Commerc. 15%" Or _
                    Nom_Column = "Activités de Construction 5%" Or _
                    Nom_Column = "Activités de Montage 10%" Or _
                    Nom_Column = "Services de Contrôle 15%" Or _
                    Nom_Column = "Plus-value immob. 2,5%" Or _
                    Nom_Column = "Revenus des valeurs mobilières 15%" Or _
                    Nom_Column = "Jetons de présence 20%" Or _
                    Nom_Column = "Plus-value de cession des actions 10-30%" = True Then
                        Colonne_Assiette = True

                    ElseIf Nom_Column = "R/S opérée" Then
                        Colonne_RS = True

                    ElseIf Nom_Column = "Mnt. Net Servi" Then
                        Colonne_MNT_NET = True

                    End If
                Next

                If Colonne_ADRESSE = False Or _
                Colonne_NI = False Or _
                Colonne_Assiette = False Or _
                Colonne_RS = False Or _
                Colonne_ACTIVITE = False Or _
                Colonne_RS_Social = False Or _
                Colonne_MNT_NET = False Or _
                Colonne_TI = False Then

                    MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & vbNewLine & vbNewLine & _
                    "- Type Identifiant" & vbNewLine & _
                    "- Num. Ident." & vbNewLine & _
                    "- Raison Sociale" & vbNewLine & _
                    "- Activité" & vbNewLine & _
                    "- Adresse" & vbNewLine & _
                    "- Une des colonnes d'assiette - Montant Brut" & vbNewLine & _
                    "- Retenue à la source" & vbNewLine & _
                    "- Montant Net Servi")

                    Exit Sub
                End If

                '//// Testing column
                If dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText <> "Commentaire" Then
                    dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                    dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If

                '//// AUDIT VALEURS
                For Row = 0 To dtgvImportFromExcel.Rows.Count - 1

                    ProgressBar1.Value = ((Row + 1) / dtgvImportFromExcel.Rows.Count) * 100

                    If dtgvImportFromExcel.Rows(Row).Visible = True Then

                        Dim Erreur_de_validation As Boolean = False
                        Dim Correction_de_validation As Boolean = False

                        For Column = 0 To dtgvImportFromExcel.Columns.Count - 1

                            Dim Titre_colonne As String = dtgvImportFromExcel.Columns(Column).HeaderText

                            If Titre_colonne = "Type Identifiant" Then
                                ' This annex accepts only types "3" and "4". A row with "1" or
                                ' "2", valid in A2, is red here as soon as its Type Identifiant
                                ' column is reached.
                                If dtgvImportFromExcel.Item(Column, Row).Value <> "3" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "4" Then

                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Type Identifiant' doit être égal à 3 ou à 4 (Passeport / Autre)."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Num. Ident." Then
                                Try
                                    Erreur_de_validation = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE(dtgvImportFromExcel.Item("DET_IDENT_TYPE", Row).Value, _
                                    dtgvImportFromExcel.Item("DET_IDENT_NUM", Row).Value) = False

                                    If Erreur_de_validation = True Then
                                        dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                    Exit For
                                End Try

                            ElseIf Titre_colonne = "Raison Sociale" Then
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nom & Prénom' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Adresse" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Adresse' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Activité" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Poste' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Honoraire 15%" Or _
                            Titre_colonne = "Commissions 15%" Or _
                            Titre_colonne = "Courtages 15%" Or _
                            Titre_colonne = "Loyers 15%" Or _
                            Titre_colonne = "Rémun. Act. N. Commerc. 15%" Or _
                            Titre_colonne = "Activités de Construction 5%" Or _
                            Titre_colonne = "Activités de Montage 10%" Or _
                            Titre_colonne = "Services de Contrôle 15%" Or _
                            Titre_colonne = "Plus-value immob. 2,5%" Or _
                            Titre_colonne = "Revenus des valeurs mobilières 15%" Or _
                            Titre_colonne = "Jetons de présence 20%" Or _
                            Titre_colonne = "Plus-value de cession des actions 10-30%" Or _
                            Titre_colonne = "R/S opérée" Or _
                            Titre_colonne = "Mnt. Net Servi" Then

                                ' The numeric rule of A2 is applied to this annex's twelve bases
                                ' and the two totals. Plus-value de cession des actions 10-30% is
                                ' checked like any other base: only for parsing, not for which
                                ' rate applies.
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = _
                                    "Le champs '" & dtgvImportFromExcel.Columns(Column).HeaderText & "' doit être de type double. Remplacez les champs vides par des 0"
                                    Exit For
                                End If
                            End If
                        Next

                        If Erreur_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Red
                        ElseIf Correction_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Green
                        Else
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Blue
                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = ""
                        End If

                    End If
                Next

                btnImporterDonnées.Enabled = True
                dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            End If

            '////////////////////------ Annexe 05 ------////////////////////
            If ANNEXE = "A5" Then

                '//// Tester les colonnes obligatoires
                Dim Colonne_TI As Boolean = False
                Dim Colonne_NI As Boolean = False
                Dim Colonne_RS_Social As Boolean = False
                Dim Colonne_ACTIVITE As Boolean = False
                Dim Colonne_ADRESSE As Boolean = False
                ' Annex A5's base group is Marché 1,5%, TVA retenue à 50% and TVA retenue à 100%,
                ' and any single one of them satisfies the requirement.
                Dim Colonne_Assiette As Boolean = False
                Dim Colonne_RS As Boolean = False
                Dim Colonne_MNT_NET As Boolean = False

                For Each COL As DataGridViewColumn In dtgvImportFromExcel.Columns
                    Dim Nom_Column As String = COL.HeaderText

                    If Nom_Column = "Type Identifiant" Then
                        Colonne_TI = True

                    ElseIf Nom_Column = "Num. Ident." Then
                        Colonne_NI = True

                    ElseIf Nom_Column = "Raison Sociale" Then
                        Colonne_RS_Social = True

                    ElseIf Nom_Column = "Activité" Then
                        Colonne_ACTIVITE = True

                    ElseIf Nom_Column = "Adresse" Then
                        Colonne_ADRESSE = True

                        '//// Les colonnes d'assiettes
                    ElseIf Nom_Column = "Marché 1,5%" Or _
                    Nom_Column = "TVA retenue à 50%" Or _
                    Nom_Column = "TVA retenue à 100%" Then
                        Colonne_Assiette = True

                    ElseIf Nom_Column = "R/S opérée" Then
                        Colonne_RS = True

                    ElseIf Nom_Column = "Mnt. Net Servi" Then
                        Colonne_MNT_NET = True

                    End If
                Next

                If Colonne_ADRESSE = False Or _
                Colonne_NI = False Or _
                Colonne_Assiette = False Or _
                Colonne_RS = False Or _
                Colonne_ACTIVITE = False Or _
                Colonne_RS_Social = False Or _
                Colonne_MNT_NET = False Or _
                Colonne_TI = False Then

                    MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & vbNewLine & vbNewLine & _
                    "- Type Identifiant" & vbNewLine & _
                    "- Num. Ident." & vbNewLine & _
                    "- Raison Sociale" & vbNewLine & _
                    "- Activité" & vbNewLine & _
                    "- Adresse" & vbNewLine & _
                    "- Une des colonnes d'assiette - Montant Brut" & vbNewLine & _
                    "- Retenue à la source" & vbNewLine & _
                    "- Montant Net Servi")

                    Exit Sub
                End If

                '//// Testing column
                If dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText <> "Commentaire" Then
                    dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                    dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If

                '//// AUDIT VALEURS
                For Row = 0 To dtgvImportFromExcel.Rows.Count - 1

                    ProgressBar1.Value = ((Row + 1) / dtgvImportFromExcel.Rows.Count) * 100

                    If dtgvImportFromExcel.Rows(Row).Visible = True Then

                        Dim Erreur_de_validation As Boolean = False
                        Dim Correction_de_validation As Boolean = False

                        For Column = 0 To dtgvImportFromExcel.Columns.Count - 1

                            Dim Titre_colonne As String = dtgvImportFromExcel.Columns(Column).HeaderText

                            If Titre_colonne = "Type Identifiant" Then
                                ' Types "1" to "4" are accepted, as in A2 and A3.
                                If dtgvImportFromExcel.Item(Column, Row).Value <> "1" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "2" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "3" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "4" Then

                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Type Identifiant' doit être égal à 1, 2, 3 ou à 4 (M.F / CIN / Passeport / Autre)."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Num. Ident." Then
                                Try
                                    Erreur_de_validation = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE(dtgvImportFromExcel.Item("DET_IDENT_TYPE", Row).Value, _
                                    dtgvImportFromExcel.Item("DET_IDENT_NUM", Row).Value) = False

                                    If Erreur_de_validation = True Then
                                        dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                    Exit For
                                End Try

                            ElseIf Titre_colonne = "Raison Sociale" Then
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nom & Prénom' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Adresse" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Adresse' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Activité" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Poste' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Marché 1,5%" Or _
                            Titre_colonne = "TVA retenue à 50%" Or _
                            Titre_colonne = "TVA retenue à 100%" Or _
                            Titre_colonne = "R/S opérée" Or _
                            Titre_colonne = "Mnt. Net Servi" Then

                                ' The numeric rule for A5 covers the three bases and the two
                                ' totals. The first one in column order that fails Double.TryParse
                                ' is named in the comment.
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = _
                                    "Le champs '" & dtgvImportFromExcel.Columns(Column).HeaderText & "' doit être de type double. Remplacez les champs vides par des 0"
                                    Exit For
                                End If
                            End If
                        Next

                        If Erreur_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Red
                        ElseIf Correction_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Green
                        Else
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Blue
                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = ""
                        End If

                    End If
                Next

                btnImporterDonnées.Enabled = True
                dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            End If

            '////////////////////------ Annexe 06 ------////////////////////
            If ANNEXE = "A6" Then

                '//// Tester les colonnes obligatoires
                Dim Colonne_TI As Boolean = False
                Dim Colonne_NI As Boolean = False
                Dim Colonne_RS_Social As Boolean = False
                Dim Colonne_ACTIVITE As Boolean = False
                ' Annex A6 requires only the five identity columns. It has no base, R/S or net
                ' column group, so a sheet with just those five columns passes the presence test.
                Dim Colonne_ADRESSE As Boolean = False

                For Each COL As DataGridViewColumn In dtgvImportFromExcel.Columns
                    Dim Nom_Column As String = COL.HeaderText

                    If Nom_Column = "Type Identifiant" Then
                        Colonne_TI = True

                    ElseIf Nom_Column = "Num. Ident." Then
                        Colonne_NI = True

                    ElseIf Nom_Column = "Raison Sociale" Then
                        Colonne_RS_Social = True

                    ElseIf Nom_Column = "Activité" Then
                        Colonne_ACTIVITE = True

                    ElseIf Nom_Column = "Adresse" Then
                        Colonne_ADRESSE = True

                    End If
                Next

                ' Only five conditions apply here, and the message accordingly lists five headers.
                If Colonne_ADRESSE = False Or _
                Colonne_NI = False Or _
                Colonne_RS_Social = False Or _
                Colonne_ACTIVITE = False Or _
                Colonne_TI = False Then

                    MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & vbNewLine & vbNewLine & _
                    "- Type Identifiant" & vbNewLine & _
                    "- Num. Ident." & vbNewLine & _
                    "- Raison Sociale" & vbNewLine & _
                    "- Activité" & vbNewLine & _
                    "- Adresse")

                    Exit Sub
                End If

                '//// Testing column
                If dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText <> "Commentaire" Then
                    dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                    dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If

                '//// AUDIT VALEURS
                For Row = 0 To dtgvImportFromExcel.Rows.Count - 1

                    ProgressBar1.Value = ((Row + 1) / dtgvImportFromExcel.Rows.Count) * 100

                    If dtgvImportFromExcel.Rows(Row).Visible = True Then

                        Dim Erreur_de_validation As Boolean = False
                        Dim Correction_de_validation As Boolean = False

                        For Column = 0 To dtgvImportFromExcel.Columns.Count - 1

                            Dim Titre_colonne As String = dtgvImportFromExcel.Columns(Column).HeaderText

                            If Titre_colonne = "Type Identifiant" Then
                                If dtgvImportFromExcel.Item(Column, Row).Value <> "1" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "2" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "3" And _
                                dtgvImportFromExcel.Item(Column, Row).Value <> "4" Then

                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Type Identifiant' doit être égal à 1, 2, 3 ou à 4 (M.F / CIN / Passeport / Autre)."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Num. Ident." Then
                                Try
                                    ' Identity number validation works as in the other company
                                    ' annexes: the cells are found by the names DET_IDENT_TYPE and
                                    ' DET_IDENT_NUM, and any exception is treated as an error.
                                    Erreur_de_validation = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE(dtgvImportFromExcel.Item("DET_IDENT_TYPE", Row).Value, _
                                    dtgvImportFromExcel.Item("DET_IDENT_NUM", Row).Value) = False

                                    If Erreur_de_validation = True Then
                                        dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro Identifiant' doit respecter la structure d'un M.F ou d'une CIN."
                                    Exit For
                                End Try

                            ElseIf Titre_colonne = "Raison Sociale" Then
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nom & Prénom' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Adresse" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Adresse' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Activité" Then

                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Poste' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Mnt Ristourne Commerciale et Non Commerciale" Then
                                ' The three amount columns of this annex are not required by the
                                ' presence test, but when present each must parse as Double. Here
                                ' an empty cell is an error, not a correction.
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = _
                                    "Le champs '" & dtgvImportFromExcel.Columns(Column).HeaderText & "' doit être de type double. Remplacez les champs vides par des 0"
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Mnt des ventes aux Personnes Physiques soumises au régime forfaitaire" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = _
                                    "Le champs '" & dtgvImportFromExcel.Columns(Column).HeaderText & "' doit être de type double. Remplacez les champs vides par des 0"
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "Mnt de l'avance sur les ventes aux forfaitaires" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = _
                                    "Le champs '" & dtgvImportFromExcel.Columns(Column).HeaderText & "' doit être de type double. Remplacez les champs vides par des 0"
                                    Exit For
                                End If

                            End If
                        Next

                        If Erreur_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Red
                        ElseIf Correction_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Green
                        Else
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Blue
                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = ""
                        End If

                    End If
                Next

                btnImporterDonnées.Enabled = True
                dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            End If

            '////////////////////------ Tableau Récap ------////////////////////
            If ANNEXE = "T1" Or ANNEXE = "T2" Or ANNEXE = "T3" Or ANNEXE = "T4" Then

                '//// Tester les colonnes obligatoires
                Dim Colonne_NICNSS As Boolean = False
                Dim Colonne_NOMPR As Boolean = False
                Dim Colonne_CIN As Boolean = False
                Dim Colonne_BRUT1 As Boolean = False
                Dim Colonne_BRUT2 As Boolean = False
                Dim Colonne_BRUT3 As Boolean = False
                Dim Colonne_TOTBRUT As Boolean = False


                For Each COL As DataGridViewColumn In dtgvImportFromExcel.Columns
                    Dim Nom_Column As String = COL.HeaderText

                    If Nom_Column = "Num. RALRENIA" Then
                        Colonne_NICNSS = True

                    ElseIf Nom_Column = "Nom & Prénom" Then
                        Colonne_NOMPR = True

                    ElseIf Nom_Column = "C.I.N" Then
                        Colonne_CIN = True

                    ElseIf Nom_Column = "Brut Mois 1" Then
                        Colonne_BRUT1 = True

                    ElseIf Nom_Column = "Brut Mois 2" Then
                        Colonne_BRUT2 = True

                    ElseIf Nom_Column = "Brut Mois 3" Then
                        Colonne_BRUT3 = True

                    ElseIf Nom_Column = "Brut Total" Then
                        Colonne_TOTBRUT = True

                    End If

                Next

                ' All seven headers must be present, and this rule set has no optional column.
                ' Columns beyond these are passed over by the value loop unless their Name matches
                ' one of the keys below.
                If Colonne_NICNSS = False Or _
                Colonne_NOMPR = False Or _
                Colonne_CIN = False Or _
                Colonne_BRUT1 = False Or _
                Colonne_BRUT2 = False Or _
                Colonne_BRUT3 = False Or _
                Colonne_TOTBRUT = False Then

                    MsgBox("Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & vbNewLine & vbNewLine & _
                    "- Num. RALRENIA" & vbNewLine & _
                    "- Nom & Prénom" & vbNewLine & _
                    "- C.I.N" & vbNewLine & _
                    "- Brut Mois 1" & vbNewLine & _
                    "- Brut Mois 2" & vbNewLine & _
                    "- Brut Mois 3" & vbNewLine & _
                    "- Brut Total")

                    Exit Sub
                End If

                '//// Testing column
                If dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).HeaderText <> "Commentaire" Then
                    dtgvImportFromExcel.Columns.Add("COMMENTAIRE", "Commentaire")
                    dtgvImportFromExcel.Columns(dtgvImportFromExcel.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
                End If

                '//// AUDIT VALEURS
                For Row = 0 To dtgvImportFromExcel.Rows.Count - 1

                    ProgressBar1.Value = ((Row + 1) / dtgvImportFromExcel.Rows.Count) * 100

                    If dtgvImportFromExcel.Rows(Row).Visible = True Then

                        Dim Erreur_de_validation As Boolean = False
                        Dim Correction_de_validation As Boolean = False

                        ' Columns are scanned in grid order and the first error stops the row.
                        ' With both a blank name and a bad Brut Mois 1, only the one in the
                        ' earlier column is reported.
                        For Column = 0 To dtgvImportFromExcel.Columns.Count - 1

                            ' In this block the value checks match the column Name, not the header
                            ' text that the presence check above used. The required headers
                            ' therefore have to sit on columns named DET_RALRENIA_SALARIE,
                            ' DET_NOM_PRENOM, DET_CIN and DET_SAL_BRUT1 to DET_SAL_TOTAL.
                            ' Otherwise their values are never checked and the row can still end
                            ' blue.
                            Dim Titre_colonne As String = dtgvImportFromExcel.Columns(Column).Name

                            If Titre_colonne = "DET_RALRENIA_SALARIE" Then
                                Try
                                    ' The number is passed to
                                    ' TestMatriculeRALRENIA.TEST_STRUCTURE_MATRICULE_RALRENIA. A
                                    ' False result, or an exception from the validator or the
                                    ' value conversion, makes the row red with the same message
                                    ' and stops its scan.
                                    Erreur_de_validation = TestMatriculeRALRENIA.TEST_STRUCTURE_MATRICULE_RALRENIA(dtgvImportFromExcel.Item(Column, Row).Value) = False

                                    If Erreur_de_validation = True Then
                                        dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro RALRENIA' doit être composé de chiffres exclusivement"
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Numéro RALRENIA' doit être composé de chiffres exclusivement"
                                    Exit For
                                End Try

                            ElseIf Titre_colonne = "DET_NOM_PRENOM" Then
                                ' Only the name is tested for emptiness here; this rule set has no
                                ' address or activity column.
                                If dtgvImportFromExcel.Item(Column, Row).Value = "" Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Nom & Prénom' ne doit pas être vide."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "DET_CIN" Then

                                Try
                                    ' The CIN cell is accepted if TEST_STRUCTURE_MF_COMPLETE
                                    ' approves it under type "2" or under type "3"; an error needs
                                    ' both calls to return False. Both calls always run, because
                                    ' And does not short-circuit. The cell is fetched by the name
                                    ' DET_CIN, which here is the same column as the current index.
                                    Erreur_de_validation = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE("2", dtgvImportFromExcel.Item("DET_CIN", Row).Value) = False And _
                                    TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE("3", dtgvImportFromExcel.Item("DET_CIN", Row).Value) = False

                                    If Erreur_de_validation = True Then
                                        dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'C.I.N' doit respecter la structure d'une CIN."
                                        Exit For
                                    End If
                                Catch ex As Exception
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'C.I.N' doit respecter la structure d'une CIN."
                                    Exit For
                                End Try

                            ElseIf Titre_colonne = "DET_SAL_BRUT1" Then
                                ' Each monthly gross amount and the total is checked on its own,
                                ' only for parsing as Double. The first unparsable one in column
                                ' order is reported with its own message.
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Brut Mois 1' doit être de type double."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "DET_SAL_BRUT2" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Brut Mois 2' doit être de type double."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "DET_SAL_BRUT3" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Brut Mois 3' doit être de type double."
                                    Exit For
                                End If

                            ElseIf Titre_colonne = "DET_SAL_TOTAL" Then
                                Dim Value_cellule As String = dtgvImportFromExcel.Item(Column, Row).Value
                                Dim Valeur_double As Double = 0

                                If Double.TryParse(Value_cellule, Valeur_double) = False Then
                                    Erreur_de_validation = True
                                    dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = "Le champs 'Brut Total' doit être de type double."
                                    Exit For
                                End If

                            End If
                        Next

                        ' Same precedence as in the annex blocks, and a blue row again has its
                        ' comment cleared.
                        If Erreur_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Red
                        ElseIf Correction_de_validation = True Then
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Green
                        Else
                            dtgvImportFromExcel.Rows(Row).DefaultCellStyle.ForeColor = Color.Blue
                            dtgvImportFromExcel.Item(dtgvImportFromExcel.ColumnCount - 1, Row).Value = ""
                        End If

                    End If
                Next

                ' This rule set enables import without setting the Commentaire column's autosize
                ' mode again; that mode is set only when the column is first added.
                btnImporterDonnées.Enabled = True
            End If


        Catch ex As Exception
            ' The exception's message text is shown as it is. The handler then returns normally,
            ' so the button and the grid stay as the interrupted pass left them.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
