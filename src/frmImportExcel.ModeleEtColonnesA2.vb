' Maps the columns of the grid filled from a spreadsheet, dtgvImportFromExcel, to field names, and
' offers context-menu actions on the grid's rows. Each mapping sets a column's header, width and
' look through GESTION_COLONNES and then gives the column a DET_ Name. The fixed-layout checkbox
' does this for the first seven columns at once. The context-menu items do it for one column, the
' one whose index is stored in mouseLocation.ColumnIndex, so mouseLocation must hold a valid
' column before an item is clicked. DEFINIR_OBJ_TYP turns twelve amounts into one code string, and
' the remaining handlers paste, delete selected rows or select all rows.
Imports System.Data.OleDb
Imports System.Data.Odbc
Partial Public Class frmImportExcel
    Inherits System.Windows.Forms.Form

    '#Region "Variables"

    '#End Region

    '#Region "Edition Grille"
    Private Sub chkModèleQuanelor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkModèleQuanelor.CheckedChanged
        ' Applies a fixed layout to columns 0 to 6 in this order: RALRENIA number, name, CIN, three
        ' monthly gross amounts and the total. Each column has its own Try, so a sheet with fewer
        ' than seven columns stops at the first missing index, and the columns before it stay
        ' renamed.
        If Me.chkModèleQuanelor.Checked Then
            ' i holds the index for the current block, so the GESTION_COLONNES call and the rename
            ' in one block always act on the same column.
            Dim i As Integer
            Try
                i = 0
                ' GESTION_COLONNES runs before the rename, so if it throws, this column keeps its
                ' old Name. Its last argument is 2 for this number column, 1 for the two text
                ' columns and 3 for the four amount columns.
                GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Num. RALRENIA", 150, False, 2)
                dtgvImportFromExcel.Columns(i).Name = "DET_RALRENIA_SALARIE"
            Catch ex As Exception
                ' After the message, the checkbox stays checked even though the columns after this
                ' one were not laid out. A column is reached only if every block before it
                ' succeeded.
                MsgBox(ex.Message)
                Exit Sub
            End Try
            Try
                i = 1
                GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Nom & Prénom", 150, False, 1)
                dtgvImportFromExcel.Columns(i).Name = "DET_NOM_PRENOM"
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            Try
                i = 2
                GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "C.I.N", 80, False, 1)
                dtgvImportFromExcel.Columns(i).Name = "DET_CIN"
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            Try
                i = 3
                GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Brut Mois 1", 110, False, 3)
                ' The pattern applies only when the cell holds a number; a text cell is shown as
                ' it is. The space is a literal, not a group separator, so 1234.5 shows as 1
                ' 234.500 and 1234567 as 1234 567.000, with the decimal separator taken from the
                ' current culture.
                dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
                dtgvImportFromExcel.Columns(i).Name = "DET_SAL_BRUT1"
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            Try
                i = 4
                GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Brut Mois 2", 110, False, 3)
                dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
                dtgvImportFromExcel.Columns(i).Name = "DET_SAL_BRUT2"
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            Try
                i = 5
                GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Brut Mois 3", 110, False, 3)
                dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
                dtgvImportFromExcel.Columns(i).Name = "DET_SAL_BRUT3"
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
            Try
                i = 6
                GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Brut Total", 110, False, 3)
                dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
                dtgvImportFromExcel.Columns(i).Name = "DET_SAL_TOTAL"
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
        Else
            ' Unchecking undoes the layout for every column, not only the first seven. On a grid
            ' with no columns, the loop does nothing.
            For i As Integer = 0 To dtgvImportFromExcel.ColumnCount - 1
                Try
                    ' Each column gets an empty header and the same Name, NON_AFFECTEE. Any DET_
                    ' name set earlier, by the checkbox or by a context-menu item, is lost.
                    GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "", 110, False, 1)
                    dtgvImportFromExcel.Columns(i).Name = "NON_AFFECTEE"
                Catch ex As Exception
                    MsgBox(ex.Message)
                    ' Stops at the first column that fails; the columns after it keep their
                    ' previous header and Name.
                    Exit For
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the code tied to the first argument, in parameter order, that is above zero, and
    ''' ignores every later argument. With HONORAIRES_15 = 0, COMMISSION_15 = 0, COURTAGES_15 = 250
    ''' and JETONS_20 = 100, the result is "3-A213".
    ''' </summary>
    Public Function DEFINIR_OBJ_TYP(ByVal HONORAIRES_15 As Double, ByVal COMMISSION_15 As Double, ByVal COURTAGES_15 As Double, ByVal LOYERS_15 As Double, ByVal ACT_NON_COMM_15 As Double, ByVal HONORAIRES_5 As Double, ByVal JETONS_20 As Double, ByVal SALA_OCCAS_15 As Double, ByVal PLU_VAL_2_5 As Double, ByVal LOYER_HOTELS_5 As Double, ByVal ARTIST_CREAT_5 As Double, ByVal BUR_ETUD_EXPO_2_5 As Double) As String
        '* 30/10/2017 ( A 213 A 220 ) 20407 
        Dim RES As String = ""
        ' The strict > 0 test means zero and negative amounts never select a code.
        If HONORAIRES_15 > 0 Then
            RES = "1-A213"
            Return RES
        End If
        If COMMISSION_15 > 0 Then
            RES = "2-A213"
            Return RES
        End If

        If COURTAGES_15 > 0 Then
            RES = "3-A213"
            Return RES
        End If
        If LOYERS_15 > 0 Then
            RES = "4-A213"
            Return RES
        End If
        If ACT_NON_COMM_15 > 0 Then
            RES = "5-A213"
            Return RES
        End If
        ' The prefix is not a running count. It runs 1 to 5 across the A213 codes, then 1, 1, 1,
        ' 5, 4, 5 and 1 for A214 to A220.
        If HONORAIRES_5 > 0 Then
            RES = "1-A214"
            Return RES
        End If
        If JETONS_20 > 0 Then
            RES = "1-A215"
            Return RES
        End If
        If SALA_OCCAS_15 > 0 Then
            RES = "1-A216"
            Return RES
        End If
        If PLU_VAL_2_5 > 0 Then
            RES = "5-A217"
            Return RES
        End If
        If LOYER_HOTELS_5 > 0 Then
            RES = "4-A218"
            Return RES
        End If
        If ARTIST_CREAT_5 > 0 Then
            RES = "5-A219"
            Return RES
        End If
        If BUR_ETUD_EXPO_2_5 > 0 Then
            RES = "1-A220"
            Return RES
        End If
        ' Reached only when no argument is above zero, which includes all zeros, all negatives and
        ' NaN; the result is then the empty string.
        Return RES
    End Function
    Private Sub CntxtMnuColler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtMnuColler.Click
        ' The button caption changes only if PASTEE returns without throwing. The & makes A the
        ' keyboard mnemonic.
        Try
            PASTEE()
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtSupprimerSélection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtSupprimerSélection.Click
        Dim Rep, j As Integer
        Try
            ' No question is asked when no whole row is selected. Cells selected without their
            ' full rows leave SelectedRows empty.
            If Me.dtgvImportFromExcel.SelectedRows.Count > 0 Then
                '* Conserver
                Rep = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Voulez-vous continuer?", MsgBoxStyle.YesNo)
                ' Any answer other than Yes leaves the grid unchanged.
                If Rep = vbYes Then
                    ' Counting down from the last entry means the lower indexes still fall inside
                    ' SelectedRows after each removal shrinks it.
                    For j = Me.dtgvImportFromExcel.SelectedRows.Count - 1 To 0 Step -1
                        ' Hidden rows are kept even when they are part of the selection.
                        If Me.dtgvImportFromExcel.SelectedRows(j).Visible = True Then
                            ' The removal uses the row's index in Rows, not its position in
                            ' SelectedRows. If a removal throws, for example on the grid's
                            ' uncommitted new row, the loop ends in the Catch and rows already
                            ' removed stay removed.
                            Me.dtgvImportFromExcel.Rows.RemoveAt(Me.dtgvImportFromExcel.SelectedRows(j).Index)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cntxtSélectionnerTout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtSélectionnerTout.Click
        Try
            ' Rows are marked one by one, so the grid's selection mode decides whether they all
            ' stay selected together.
            For Each row As DataGridViewRow In dtgvImportFromExcel.Rows
                row.Selected = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '* Contexte Menu DEClaration ONLINEE
    Private Sub CntxtA100Redevance1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA100Redevance1.Click
        Try
            Dim i As Integer
            ' A negative or too-large index makes Columns(i) throw, for example when mouseLocation
            ' points at a row header. The message is shown and the column is left as it was.
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Redevance", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            ' Setting Name replaces whatever name the column had, so choosing a second item on the
            ' same column reassigns it to the new field.
            dtgvImportFromExcel.Columns(i).Name = "DET_REDEVANCE"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub cntxtA406AssietteVtesForfait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtA406AssietteVtesForfait.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            ' Uses the same Name, DET_MONTANT_BRUT, as the A202 and A203 amount items. Only the
            ' header text shows which kind of amount the column holds.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Mnt des ventes aux Personnes Physiques soumises au régime forfaitaire", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub cntxtA406AvanceVentesForfait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cntxtA406AvanceVentesForfait.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Mnt de l'avance sur les ventes aux forfaitaires", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            ' Among these handlers, only this item sets DET_MONTANT_RETENUE.
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_RETENUE"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA200TypeIdentifiant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA200TypeIdentifiant.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Type Identifiant", 110, False, 2)
            ' The format has no decimal part, so a numeric value is rounded for display; 2.6 shows
            ' as 3.
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(i).Name = "DET_IDENT_TYPE"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA200NuméroIdentifiant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA200NuméroIdentifiant.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Num. Ident.", 110, False, 2)
            ' Unlike the type column, no display format is set, so values keep the grid's default
            ' formatting.
            dtgvImportFromExcel.Columns(i).Name = "DET_IDENT_NUM"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA200NomPrénom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA200NomPrénom.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            ' Despite the menu item's name, the header set here is Raison Sociale and the Name is
            ' DET_RAISON.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Raison Sociale", 110, False, 1)
            dtgvImportFromExcel.Columns(i).Name = "DET_RAISON"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA200PosteActivité_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA200PosteActivité.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Activité", 110, False, 1)
            ' The last argument is 1, the same as for the other text columns such as name and CIN.
            dtgvImportFromExcel.Columns(i).Name = "DET_ACTIVITE_POSTE"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202MntHonorires15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202MntHonorires15.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            ' This item and every A202 and A203 amount item below share the Name DET_MONTANT_BRUT.
            ' If two columns are mapped this way, both carry that Name.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Honoraire 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202MntCommissions15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202MntCommissions15.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Commissions 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202MntCourtage15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202MntCourtage15.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Courtages 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202Loyers15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202Loyers15.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Loyers 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202MntRémunérationsActivitésNonCommerciales15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202MntRémunérationsActivitésNonCommerciales15.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            ' The width is 150 here, where the other amount items use 110.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Rémun. Act. N. Commerc. 15%", 150, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    '------ Second onglet
    Private Sub CntxtA202HONO5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202HONO5.Click
        ' Same steps as the A202 items above: header, three-decimal format and the Name
        ' DET_MONTANT_BRUT. Only the header text changes.
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Honoraire Régime réel 5%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202Jetons20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202Jetons20.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Jetons de présence 20%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202Salaries15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202Salaries15.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Salariés occasionnels 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202PVImmob2_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202PVImmob2_5.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            ' The header text ends in 2,5% with a comma, unlike the dot the format uses before the
            ' decimals.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Plus-value immobilière 2,5%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202LoyersHotels5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202LoyersHotels5.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Loyers des hôtels 5%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202Artistes5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202Artistes5.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Rémunérations Artistes et créateurs 5%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA202HonoBurExp2_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA202HonoBurExp2_5.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Honoraire Bur. Etud. Export 2,5%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA203IntérêtsDesComptesSpéciauxDépargne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA203IntérêtsDesComptesSpéciauxDépargne.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            ' The A203 interest items set the same Name as the A202 ones, so the header is the
            ' only thing that tells interest columns from fee columns.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Int. Cpt. Spéciaux d'épargne 20%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA203IntérêtsDesAutresCapitauxMobiliers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA203IntérêtsDesAutresCapitauxMobiliers.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Int. Autres Cap. MObiliers 20%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis.Click
        Try
            Dim i As Integer
            i = mouseLocation.ColumnIndex
            ' As in every context-menu handler here, a failure shows its message and changes
            ' nothing after the failing call.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(i), True, "Int. Bques non établies 5%", 110, False, 3)
            dtgvImportFromExcel.Columns(i).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(i).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub


End Class
