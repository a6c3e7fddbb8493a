' Context-menu click handlers that tag a column of the grid dtgvImportFromExcel with the field it
' holds. Each handler reads a column index from mouseLocation and passes that column to
' GESTION_COLONNES with a caption, a width and a trailing number. Most handlers then set a display
' format, and every one finishes by setting the column Name to a DET_ identifier or to
' NON_AFFECTEE. Many menu entries give the same Name and differ only in caption, so the Name, not
' the caption, is what the columns share. The handlers rely on mouseLocation already pointing at
' the wanted column when the click arrives, and any exception ends the handler with a message box.
Partial Public Class frmImportExcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles CntxtA200RetenueOpérée.Click. It performs the same steps as
    ''' CntxtA400RetenueOpérée_Click further down, so both menus give the column the Name
    ''' DET_MONTANT_RETENUE.
    ''' </summary>
    Private Sub CntxtA200RetenueOpérée_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA200RetenueOpérée.Click
        Try
            Dim j As Integer
            ' Columns(j) uses whatever mouseLocation.ColumnIndex holds at click time. A negative
            ' or too-large index makes the collection indexer throw ArgumentOutOfRangeException,
            ' which the Catch shows in a message box before any column changes.
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' Every amount column in this file passes 3 as the last argument, as do the Non
            ' affectée handlers. Identifier, family-situation and children columns pass 2, and
            ' name, address and activity columns pass 1. A new menu entry should use the same
            ' number as the others of its kind.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "R/S opérée", 110, False, 3)
            ' For example, 1234.5 shows as "1 234.500". The first # takes the 1, the space is a
            ' literal, and ##0.000 takes 234 plus three decimals. The dot is the current culture's
            ' decimal separator. With more integer digits, as in 1234567, the extra digits go
            ' before the first placeholder, giving "1234 567.000". The grid applies this format
            ' only to numeric cell values, and text shows as it is.
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            ' The Name is set last. If GESTION_COLONNES or the format step throws, the column
            ' keeps its previous Name even though its caption may already have changed.
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_RETENUE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles CntxtA200MontantNetServi.Click. It does the same as CntxtA400MontantNetServi_Click
    ''' below, so both menus give the column the Name DET_MONTANT_NET_SERVI.
    ''' </summary>
    Private Sub CntxtA200MontantNetServi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA200MontantNetServi.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Mnt. Net Servi", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_NET_SERVI"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub NePasAffecterToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Non affectée", 110, False, 3)
            dtgvImportFromExcel.Columns(j).Name = "NON_AFFECTEE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is one of the handlers that turn the column under the mouse back into an unassigned
    ''' column with the Name NON_AFFECTEE.
    ''' </summary>
    Private Sub NePasAffecterToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NePasAffecterToolStripMenuItem2.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' No Format is assigned here. A column first tagged as an amount keeps "# ##0.000"
            ' after being unassigned, and only its caption and Name change.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Non affectée", 110, False, 3)
            dtgvImportFromExcel.Columns(j).Name = "NON_AFFECTEE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The A400 identifier-type entry gives the same caption, number, format and Name as
    ''' CntxtA100TypeIdentifiant_Click.
    ''' </summary>
    Private Sub CntxtA400TypeIdentifiant_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA400TypeIdentifiant.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Type Identifiant", 110, False, 2)
            ' "# ##0" uses the same literal-space layout as the amount format but has no decimals,
            ' so 1234 shows as "1 234".
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(j).Name = "DET_IDENT_TYPE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA400NuméroIdentifiant_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA400NuméroIdentifiant.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Num. Ident.", 110, False, 2)
            ' No display format is set for the identifier number, so its cells show as they were
            ' loaded.
            dtgvImportFromExcel.Columns(j).Name = "DET_IDENT_NUM"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA400NomPrénom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA400NomPrénom.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' The caption here is "Raison Sociale", while CntxtA100NomPrénom_Click gives the same
            ' DET_RAISON Name the caption "Nom & Prénom".
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Raison Sociale", 110, False, 1)
            dtgvImportFromExcel.Columns(j).Name = "DET_RAISON"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA400PosteActivité_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA400PosteActivité.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Activité", 110, False, 1)
            ' CntxtA100Poste_Click also sets DET_ACTIVITE_POSTE, with the caption "Poste" instead
            ' of "Activité".
            dtgvImportFromExcel.Columns(j).Name = "DET_ACTIVITE_POSTE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The A200 and A400 address handlers run identical steps, so either menu produces the same
    ''' caption, width, number and Name DET_ADRESSE.
    ''' </summary>
    Private Sub CntxtA200Adresse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA200Adresse.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Adresse", 110, False, 1)
            dtgvImportFromExcel.Columns(j).Name = "DET_ADRESSE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA400Adresse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA400Adresse.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Adresse", 110, False, 1)
            dtgvImportFromExcel.Columns(j).Name = "DET_ADRESSE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This is the first of the rate-specific gross-amount handlers. Each handler from here through
    ''' CntxtA405TVA100_Click, plus the one for CntxtA404RevenusDesValeurs, sets the Name
    ''' DET_MONTANT_BRUT. The rate appears only in the caption.
    ''' </summary>
    Private Sub CntxtA404MntHonorires15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404MntHonorires15.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Honoraire 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            ' Honoraires, commissions, courtages, loyers and the other amount kinds below all end
            ' in this same Name. Code that looks columns up by Name finds DET_MONTANT_BRUT
            ' whichever rate was picked.
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404MntCommissions15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404MntCommissions15.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Commissions 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404MntCourtage15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404MntCourtage15.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Courtages 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404Loyers15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404Loyers15.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Loyers 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404RemunActNonCommer15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404RemunActNonCommer15.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' The width is 150 here to fit the longer caption. The other long captions stay at
            ' 110.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Rémun. Act. N. Commerc. 15%", 150, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404Jetons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404Jetons.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' The caption is the only thing that tells this 20% entry apart from the 15% entries
            ' above. The width, number, format and Name are all the same.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Jetons de présence 20%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404TravauxConstruction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404TravauxConstruction.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Activités de Construction 5%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404TravauxMontage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404TravauxMontage.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Activités de Montage 10%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404TravauxContrôle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404TravauxContrôle.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Services de Contrôle 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404PVImmob2_5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404PVImmob2_5.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' The caption "Plus-value immob. 2,5%" writes its rate with a comma, which affects
            ' only the header text and not the cell format.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Plus-value immob. 2,5%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA404PlusValueActions1030_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404PlusValueActions1030.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' This caption is longer than the one that gets width 150, yet it keeps width 110, so
            ' the header text may be cut off in the grid.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Plus-value de cession des actions 10-30%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The A405 menu entries reuse the A404 pattern exactly: an amount caption, number 3, the "#
    ''' ##0.000" format and the Name DET_MONTANT_BRUT.
    ''' </summary>
    Private Sub CntxtA405Marche1_5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA405Marche1_5.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Marché 1,5%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA405TVA050_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA405TVA050.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' The 50% and 100% VAT entries differ only in caption and store into the same
            ' DET_MONTANT_BRUT Name.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "TVA retenue à 50%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA405TVA100_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA405TVA100.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "TVA retenue à 100%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles CntxtA400RetenueOpérée.Click and repeats the A200 handler's steps, so the withheld
    ''' amount gets the same Name from either menu.
    ''' </summary>
    Private Sub CntxtA400RetenueOpérée_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA400RetenueOpérée.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "R/S opérée", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_RETENUE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles CntxtA400MontantNetServi.Click and gives the same result as the A200 handler near
    ''' the top.
    ''' </summary>
    Private Sub CntxtA400MontantNetServi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA400MontantNetServi.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Mnt. Net Servi", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_NET_SERVI"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This handler is the one wired to NePasAffecterToolStripMenuItem1.Click through its Handles
    ''' clause, and it resets the column to NON_AFFECTEE.
    ''' </summary>
    Private Sub NePasAffecterToolStripMenuItem1_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles NePasAffecterToolStripMenuItem1.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Non affectée", 110, False, 3)
            dtgvImportFromExcel.Columns(j).Name = "NON_AFFECTEE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handles cntxtA406MontantRistournesCommerciales.Click and tags the column as
    ''' DET_MONTANT_RISTOURNES.
    ''' </summary>
    Private Sub cntxtA406MontantRistournesCommerciales_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cntxtA406MontantRistournesCommerciales.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Mnt Ristourne Commerciale et Non Commerciale", 110, False, 3)
            ' Unlike the other amount handlers, this one sets no display format. The column keeps
            ' whatever format it already had, for example "# ##0" if it was earlier tagged as an
            ' identifier type.
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_RISTOURNES"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The method name does not match its menu item. The wiring comes from the Handles clause on
    ''' CntxtA404RevenusDesValeurs.Click, so renaming the method does not change which click runs
    ''' it.
    ''' </summary>
    Private Sub RevenusDesValeursToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA404RevenusDesValeurs.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Revenus des valeurs mobilières 15%", 110, False, 3)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0.000"
            dtgvImportFromExcel.Columns(j).Name = "DET_MONTANT_BRUT"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The third NON_AFFECTEE handler is wired to NePasAffecterToolStripMenuItem. It leaves the
    ''' column's format as it was, just like the other two wired handlers.
    ''' </summary>
    Private Sub NePasAffecterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NePasAffecterToolStripMenuItem.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Non affectée", 110, False, 3)
            dtgvImportFromExcel.Columns(j).Name = "NON_AFFECTEE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The A100 menu repeats the A400 identifier steps, so the same DET_IDENT_TYPE column comes out
    ''' whichever declaration menu was used.
    ''' </summary>
    Private Sub CntxtA100TypeIdentifiant_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA100TypeIdentifiant.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Type Identifiant", 110, False, 2)
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0"
            dtgvImportFromExcel.Columns(j).Name = "DET_IDENT_TYPE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA100NuméroIdentifiant_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA100NuméroIdentifiant.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' As in the A400 version, the identifier number gets no format, so its values keep
            ' their loaded appearance, including any leading zeros held as text.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Num. Ident.", 110, False, 2)
            dtgvImportFromExcel.Columns(j).Name = "DET_IDENT_NUM"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA100NomPrénom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA100NomPrénom.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' This handler writes DET_RAISON, the same Name as the A400 "Raison Sociale" entry,
            ' with the caption "Nom & Prénom" instead.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Nom & Prénom", 110, False, 1)
            dtgvImportFromExcel.Columns(j).Name = "DET_RAISON"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA100Adresse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA100Adresse.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Adresse", 110, False, 1)
            dtgvImportFromExcel.Columns(j).Name = "DET_ADRESSE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA100Poste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA100Poste.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Poste", 110, False, 1)
            ' This handler writes DET_ACTIVITE_POSTE, the Name the A400 activity entry also uses.
            dtgvImportFromExcel.Columns(j).Name = "DET_ACTIVITE_POSTE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA100SitFamiliale_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA100SitFamiliale.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            ' Family situation passes 2, like the identifier columns, but sets no format, so its
            ' values display as loaded.
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Sit. Familiale", 110, False, 2)
            dtgvImportFromExcel.Columns(j).Name = "DET_SIT_FAMILIALE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CntxtA100Enfants_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CntxtA100Enfants.Click
        Try
            Dim j As Integer
            j = mouseLocation.ColumnIndex 'recuperer le nombre de colonne
            GESTION_COLONNES(dtgvImportFromExcel.Columns(j), True, "Nb. Enfants", 110, False, 2)
            ' A count shows no decimals, as the identifier type does.
            dtgvImportFromExcel.Columns(j).DefaultCellStyle.Format = "# ##0"
            ' DET_ENFANTS is set only by this handler, and it is the only non-amount column
            ' besides the identifier type that receives a number format.
            dtgvImportFromExcel.Columns(j).Name = "DET_ENFANTS"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
