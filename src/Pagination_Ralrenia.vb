''' <summary>
''' Numbers the annex detail rows of one dossier, year, quarter and annex (the REGIME argument) into
''' pages of twelve lines and saves each row back. Both procedures load the filtered rows of
''' _003_DETAILS_ANNEXES through DTS. For each row they derive a page number and a line number from
''' the row's position, write them as zero-padded text into DET_PAGE and DET_NUM, and pass the row
''' to MODIFIER_ENREGISTREMENT_A_DATASET with its dataset and table. The second procedure reloads
''' the data before every row instead of reusing the first load.
''' </summary>
Module Pagination_Ralrenia

    ' PAGINATION D'AFFICHAGE AVEC GESTION DU CONTROLE PAR PAGES ET LIGNES
    Public Sub PAGINATIO_RALRENIA(ByVal DOSSIER As String, _
                               ByVal ANNEE As String, _
                              ByVal TRIMESTRE As String, _
                              ByVal REGIME As String)
        Dim SOURCE_RSJ As System.Data.DataSet
        Dim RSDBJ_ANNEXES As System.Data.DataTable
        Dim NOM_TABLE_ANNEXE As String = "_003_DETAILS_ANNEXES"

        ' The four field, operator and value groups filter the table on equality, so only rows
        ' matching all four keys are numbered. The page and line a row receives come from its
        ' position in this result, not from any stored key.
        SOURCE_RSJ = DTS(My.Settings.lblPathMDB, NOM_TABLE_ANNEXE, _
                               "DET_DOSSIER", "=", DOSSIER, _
                               "DET_EXERCICE", "=", ANNEE, _
                               "DET_ANNEXE", "=", REGIME, _
                               "DET_TRIMESTRE", "=", TRIMESTRE, _
                               Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)

        RSDBJ_ANNEXES = SOURCE_RSJ.Tables(NOM_TABLE_ANNEXE)

        ' The count is taken once, before the loop. An empty result gives 0, so the loop body
        ' never runs and nothing is saved.
        Dim DernièreLigneAnnexe As Integer = RSDBJ_ANNEXES.Rows.Count()
        Dim DETAIL_LIGNE As System.Data.DataRow

        Dim NUM_DETAIL_LIGNE As Integer = 0
        Dim NUM_DETAIL_PAGE As Integer = 0


        For ROW As Integer = 0 To DernièreLigneAnnexe - 1

            DETAIL_LIGNE = SOURCE_RSJ.Tables(NOM_TABLE_ANNEXE).Rows(ROW)

            NUM_DETAIL_LIGNE = (ROW + 1) Mod 12
            If (NUM_DETAIL_LIGNE = 0) Then
                NUM_DETAIL_LIGNE = 12
            End If
            NUM_DETAIL_PAGE = (ROW + 1 - NUM_DETAIL_LIGNE) / 12 + 1

            DETAIL_LIGNE("DET_PAGE") = Microsoft.VisualBasic.Right("000" & NUM_DETAIL_PAGE, 3)
            DETAIL_LIGNE("DET_NUM") = Microsoft.VisualBasic.Right("00" & NUM_DETAIL_LIGNE, 2)

            ' Each row is saved as soon as it is numbered, together with the dataset and table it
            ' came from.
            MODIFIER_ENREGISTREMENT_A_DATASET(DETAIL_LIGNE, SOURCE_RSJ, _
                                              RSDBJ_ANNEXES, My.Settings.lblPathMDB, NOM_TABLE_ANNEXE)

        Next ROW

    End Sub


    ' PAGINATION D'AFFICHAGE AVEC GESTION DU CONTROLE PAR PAGES ET LIGNES
    Public Sub PAGINATION_RALRENIA_MEMOIRE_OPTMISEE(ByVal DOSSIER As String, _
                               ByVal ANNEE As String, _
                              ByVal TRIMESTRE As String, _
                              ByVal REGIME As String)
        Dim SOURCE_RSJ As System.Data.DataSet
        Dim RSDBJ_ANNEXES As System.Data.DataTable
        Dim NOM_TABLE_ANNEXE As String = "_003_DETAILS_ANNEXES"

        SOURCE_RSJ = DTS(My.Settings.lblPathMDB, NOM_TABLE_ANNEXE, _
                               "DET_DOSSIER", "=", DOSSIER, _
                               "DET_EXERCICE", "=", ANNEE, _
                               "DET_ANNEXE", "=", REGIME, _
                               "DET_TRIMESTRE", "=", TRIMESTRE, _
                               Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)

        RSDBJ_ANNEXES = SOURCE_RSJ.Tables(NOM_TABLE_ANNEXE)

        Dim DernièreLigneAnnexe As Integer = RSDBJ_ANNEXES.Rows.Count()
        Dim DETAIL_LIGNE As System.Data.DataRow

        Dim NUM_DETAIL_LIGNE As Integer = 0
        Dim NUM_DETAIL_PAGE As Integer = 0


        For ROW As Integer = 0 To DernièreLigneAnnexe - 1

            ' The table is read again for every row, and ROW indexes the fresh table by position.
            ' Every read must therefore return the same rows in the same order as the first read,
            ' whose count bounds the loop, for each record to be numbered exactly once.
            SOURCE_RSJ = DTS(My.Settings.lblPathMDB, NOM_TABLE_ANNEXE, _
                               "DET_DOSSIER", "=", DOSSIER, _
                               "DET_EXERCICE", "=", ANNEE, _
                               "DET_ANNEXE", "=", REGIME, _
                               "DET_TRIMESTRE", "=", TRIMESTRE, _
                               Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
            RSDBJ_ANNEXES = SOURCE_RSJ.Tables(NOM_TABLE_ANNEXE)
            DETAIL_LIGNE = SOURCE_RSJ.Tables(NOM_TABLE_ANNEXE).Rows(ROW)

            NUM_DETAIL_LIGNE = (ROW + 1) Mod 12
            If (NUM_DETAIL_LIGNE = 0) Then
                NUM_DETAIL_LIGNE = 12
            End If
            NUM_DETAIL_PAGE = (ROW + 1 - NUM_DETAIL_LIGNE) / 12 + 1

            DETAIL_LIGNE("DET_PAGE") = Microsoft.VisualBasic.Right("000" & NUM_DETAIL_PAGE, 3)
            DETAIL_LIGNE("DET_NUM") = Microsoft.VisualBasic.Right("00" & NUM_DETAIL_LIGNE, 2)

            MODIFIER_ENREGISTREMENT_A_DATASET(DETAIL_LIGNE, SOURCE_RSJ, _
                                              RSDBJ_ANNEXES, My.Settings.lblPathMDB, NOM_TABLE_ANNEXE)
            ' Dropping this pass's references means the dataset loaded for one row is not held
            ' while the next pass loads another.
            DETAIL_LIGNE = Nothing
            RSDBJ_ANNEXES = Nothing
            SOURCE_RSJ = Nothing

        Next ROW

    End Sub

End Module
