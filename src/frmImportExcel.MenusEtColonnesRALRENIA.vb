' Lets the user label pasted spreadsheet columns and manage the import grid, all through
' context-menu handlers on dtgvImportFromExcel. Each column-mapping handler reads the column index
' from mouseLocation, passes that column to GESTION_COLONNES with a header text, width and
' trailing code, and then sets its display format and Name. The grid-management handlers paste
' through PASTEE, clear the grid, select all rows, or delete the selected rows after a
' confirmation. The same paste, clear, select and delete logic is repeated for several menus.
' Every handler catches any exception and shows its message, so a failure never ends the form.
Partial Public Class frmImportExcel
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------
    '-------------------------------- A100 -------------------------------------
    '-----------------Les Evènements du Menu Contextuel-------------
    Private Sub CntxtA100DateDéut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100DateDéut.Click
        Try
            ' The target column is whichever one mouseLocation points at. If that index is outside
            ' the column collection, indexing Columns throws before GESTION_COLONNES runs, so the
            ' Catch shows the message and no column is changed.
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The trailing code follows a pattern in this file: 1 for text columns (name, C.I.N,
            ' internal number), 2 for date columns and the RALRENIA number, 3 for amounts and
            ' counts.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Date Début", 110, False, 2)
            ' "d" is the current culture's short date pattern. It only applies when the cell holds
            ' a date value; a date kept as text is shown unchanged, because String is not
            ' IFormattable.
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "d"
            ' The Name is the key by which the column can be looked up with
            ' Columns("DET_DATE_DEBUT"). It is set after the header, so a failure in
            ' GESTION_COLONNES leaves the old name in place.
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_DATE_DEBUT"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100DateFin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100DateFin.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' Same steps as the start-date handler: the header, width 110 and code 2 mark the
            ' column as a date, then the short-date format is applied.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Date Fin", 110, False, 2)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "d"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_DATE_FIN"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100NbreJours_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100NbreJours.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The day count uses code 3 like the amounts, but its format has no decimal part.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Nb. Jours", 110, False, 3)
            ' In a .NET custom format the space is a literal, not a group separator, and no
            ' decimals are shown. For example, 12345 is displayed as "12 345". The format only
            ' affects numeric cell values.
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_NOMBRE_JOURS"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100RevenuImposable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100RevenuImposable.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Rev. Imposable", 110, False, 3)
            ' Three decimal places are always shown for amounts. For example, 1234.5 is displayed
            ' as "1 234.500", with the literal space splitting off the last three integer digits.
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_REVENU_IMPOSABLE"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100Avantages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100Avantages.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The header is wider than the 110-pixel width passed here, so how it fits depends on
            ' what GESTION_COLONNES does with the width.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Avantages en nature", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_AVANTAGES"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100BrutImposable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100BrutImposable.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Brut Imposable", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_BRUT_IMPOSABLE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100RevenuRéinvesti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100RevenuRéinvesti.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Rev. Réinvesti", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_REVENU_REINVESTI"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100RetenueRégimeCommun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100RetenueRégimeCommun.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The short header "R/S" is shown, while the column is named DET_RETENUE_COMMUN for
            ' lookups.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "R/S", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_RETENUE_COMMUN"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100Retenue20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100Retenue20.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Retenue 20%", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_RETENUE_20"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtA100SalaireNet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtA100SalaireNet.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The header reads "Salaire Net", but the column is named DET_MONTANT_NET_SERVI, so
            ' code that looks it up must use that name.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Salaire Net", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_MONTANT_NET_SERVI"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '-----------------End A100-------------

    '------------------------  Menu Contextuel Sélectionné À Partir des Colonnes --------------------
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Try
            ' The button caption is changed only if PASTEE returns normally. An exception skips to
            ' the Catch and leaves the caption as it was. The & makes Alt+A the button's keyboard
            ' shortcut.
            PASTEE()
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            ' Rows are cleared before columns. Setting ColumnCount to 0 removes every column, and
            ' with them every Name and format set by the mapping handlers, so all mappings must be
            ' made again after the next paste.
            dtgvImportFromExcel.RowCount = 0
            dtgvImportFromExcel.ColumnCount = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Try

            ' Rows only appear in SelectedRows when whole rows are selected. A selection of single
            ' cells leaves the count at 0, and nothing is asked or deleted.
            If dtgvImportFromExcel.SelectedRows.Count > 0 Then
                Dim Msgbx As Integer
                ' The user's answer is compared with vbYes. Any other answer, or closing the box,
                ' leaves the grid untouched.
                Msgbx = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Vouolez-vous continuer?", MsgBoxStyle.YesNo)
                If Msgbx = vbYes Then
                    ' The loop runs backwards because each RemoveAt also drops that row from
                    ' SelectedRows. Going from the last index down keeps every index still to be
                    ' visited valid. For example, with 3 selected rows, i takes the values 2, 1
                    ' and 0.
                    For i = dtgvImportFromExcel.SelectedRows.Count - 1 To 0 Step -1
                        ' Only visible rows are removed; hidden rows stay even when they are
                        ' selected. RemoveAt takes the row's position in Rows, not its position in
                        ' the selection.
                        If dtgvImportFromExcel.SelectedRows(i).Visible = True Then dtgvImportFromExcel.Rows.RemoveAt(dtgvImportFromExcel.SelectedRows(i).Index)
                    Next
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ToolStripMenuItem12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Try
            ' Every row in Rows is selected one by one, which feeds the delete handlers'
            ' SelectedRows. How the selection is shown depends on the grid's selection mode.
            For Each dgr As DataGridViewRow In dtgvImportFromExcel.Rows
                dgr.Selected = True
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '-----------------------------------End------------------------------------------------------------

    '---------------------------------------------Annulation des Cellules ------------------------------
    Private Sub ToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Try
            ' Same as the other paste handlers: after a successful PASTEE the cancel button is
            ' relabelled "&Annuler".
            PASTEE()
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Try
            ' Same full reset as the other clear handlers: all rows, then all columns and their
            ' mappings, are removed.
            dtgvImportFromExcel.RowCount = 0
            dtgvImportFromExcel.ColumnCount = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ToolStripMenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Try

            ' Same confirmation and backward deletion as the other delete handler. Only rows that
            ' are selected as whole rows and visible are removed.
            If dtgvImportFromExcel.SelectedRows.Count > 0 Then
                Dim Msgbx As Integer
                Msgbx = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Vouolez-vous continuer?", MsgBoxStyle.YesNo)
                If Msgbx = vbYes Then
                    For i = dtgvImportFromExcel.SelectedRows.Count - 1 To 0 Step -1
                        If dtgvImportFromExcel.SelectedRows(i).Visible = True Then dtgvImportFromExcel.Rows.RemoveAt(dtgvImportFromExcel.SelectedRows(i).Index)
                    Next
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ToolStripMenuItem32_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem32.Click
        Try
            ' Selects all rows so that the delete handlers can act on the whole grid.
            For Each dgr As DataGridViewRow In dtgvImportFromExcel.Rows
                dgr.Selected = True
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtMnuVider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtMnuVider.Click
        Try
            ' This clear handler also drops every column, so the column names set by the mapping
            ' handlers are lost.
            dtgvImportFromExcel.RowCount = 0
            dtgvImportFromExcel.ColumnCount = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '---------------------------------End -----------------------------------

    '----------------------------RALRENIA-----------------------------------
    Private Sub CntxtRALRENIAColler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRALRENIAColler.Click
        Try
            ' The RALRENIA menu pastes the same way as the other menus and relabels the cancel
            ' button only if PASTEE succeeds.
            PASTEE()
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtRALRENIAVider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRALRENIAVider.Click
        Try
            ' Clears all rows and columns of the shared grid, whatever menu the columns were
            ' mapped with.
            dtgvImportFromExcel.RowCount = 0
            dtgvImportFromExcel.ColumnCount = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtRALRENIASelectionner_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRALRENIASelectionner.Click
        Try
            ' Selects each row in turn. Rows hidden from view are selected too, although the
            ' delete handler later skips them.
            For Each dgr As DataGridViewRow In dtgvImportFromExcel.Rows
                dgr.Selected = True
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtRalreniaSupprimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRalreniaSupprimer.Click
        Try

            ' Nothing happens without a row selection. With one, the user must confirm before any
            ' row is removed.
            If dtgvImportFromExcel.SelectedRows.Count > 0 Then
                Dim Msgbx As Integer
                Msgbx = MsgBox("Vous êtes sur le point de supprimer toute la sélection. Vouolez-vous continuer?", MsgBoxStyle.YesNo)
                If Msgbx = vbYes Then
                    ' Removal goes from the last selected row to the first, so the shrinking
                    ' SelectedRows collection never shifts an index that is still to be used.
                    For i = dtgvImportFromExcel.SelectedRows.Count - 1 To 0 Step -1
                        If dtgvImportFromExcel.SelectedRows(i).Visible = True Then dtgvImportFromExcel.Rows.RemoveAt(dtgvImportFromExcel.SelectedRows(i).Index)
                    Next
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '--------------------------Les Evènements du Menu Contextuel-------------
    '----Numéro RALRENIA :
    Private Sub CntxtRALRENIANumRALRENIA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRALRENIANumRALRENIA.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The RALRENIA number uses code 2, like the dates, and a wider 150-pixel column. No
            ' display format is set, so values appear as pasted.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Num. RALRENIA", 150, False, 2)
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_RALRENIA_SALARIE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '----Nom et Prénoms :
    Private Sub CntxtRalreniaNom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRalreniaNom.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' Names use code 1 and a 150-pixel width, with no display format.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Nom & Prénom", 150, False, 1)
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_NOM_PRENOM"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '----CIN :
    Private Sub CntxtRalreniaCIN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRalreniaCIN.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The C.I.N column is the narrowest here, 80 pixels, and uses code 1 with no format,
            ' so leading zeros in a text value are kept as pasted.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "C.I.N", 80, False, 1)
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_CIN"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '----Brut :
    Private Sub CntxtRalreniaBrut1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRalreniaBrut1.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The three monthly gross columns differ only in header and name (DET_SAL_BRUT1 to 3).
            ' Each gets code 3 and the three-decimal amount format.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Brut Mois 1", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_SAL_BRUT1"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtRalreniaBrut2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRalreniaBrut2.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The second month uses the same width, code and format as the first. Only the header
            ' and the name DET_SAL_BRUT2 change.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Brut Mois 2", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_SAL_BRUT2"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtRalreniaBrut3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRalreniaBrut3.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The third month completes the set. If a column is mapped twice, the last handler run
            ' sets its header and name.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Brut Mois 3", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_SAL_BRUT3"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CntxtRalreniaBrutTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRalreniaBrutTotal.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The total is taken as pasted; nothing here adds the three monthly columns together.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Brut Total", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_SAL_TOTAL"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '----Non Affectée :
    Private Sub CntxtRalreniaNonAffectee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CntxtRalreniaNonAffectee.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' This column uses code 3 like the amounts, but no format is set. Its name
            ' NON_AFFECTEE has no DET_ prefix, unlike every other mapped column in this file.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Non affectée", 110, False, 3)
            dtgvImportFromExcel.Columns(colONNE).Name = "NON_AFFECTEE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '----------------------------------------------------------------------------

    '---------------------------- CNAMOPS -------------------------------------
    Private Sub NuméroInterneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NuméroInterneToolStripMenuItem.Click
        Try
            Dim colONNE As Integer = mouseLocation.ColumnIndex
            ' The internal number uses the same settings as C.I.N: code 1, 80 pixels and no
            ' display format.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(colONNE), True, "Num. Interne", 80, False, 1)
            dtgvImportFromExcel.Columns(colONNE).Name = "DET_NUM_INTERNE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '---------------------------------------------------------------------

End Class
