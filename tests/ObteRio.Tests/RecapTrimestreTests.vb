Imports ObteRio

''' <summary>
''' These tests open the quarter recap and the quarter details report on dossier D01, exercise 2024,
''' with detail lines written straight into the database.
''' </summary>
Public Class RecapTrimestreTests
    Inherits TestFenetres

    ''' <summary>Dossier D01 open on 2024, with the given (regime, quarter, total) lines numbered in order.</summary>
    Private Sub OuvrirAvecLignes(ByVal ParamArray lignes()() As Object)
        UnDossier("2024")
        For i As Integer = 0 To lignes.Length - 1
            Sql(Base, "INSERT INTO _003_DETAILS_ANNEXES (DET_DOSSIER, DET_EXERCICE, DET_ANNEXE, DET_TRIMESTRE, DET_NUM_ORDRE, DET_NOM_PRENOM, DET_SAL_TOTAL) VALUES ('D01', '2024', @0, @1, @2, @3, @4)",
                lignes(i)(0), lignes(i)(1), Right("00000" & (i + 1), 6), "SALARIE " & (i + 1), lignes(i)(2))
        Next
        Ouvrir()
    End Sub

    Private Function GrilleDe(ByVal viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As DataGridView
        ' The report's rows are read from the viewer's first child control, which these tests cast
        ' to a DataGridView.
        Return CType(viewer.Controls(0), DataGridView)
    End Function

    Private Function Trimestres() As DataTable
        Return ConnexionBDD.DTS(Base, "_004_TRIMESTRES").Tables(0)
    End Function

    <Fact>
    Public Sub RecapTrimestre()
        ' The CNS T2 lines give the base 1000,5 + 2000,25 = 3000,75. The T1 line and the SIVP line
        ' are left out. Two lines give the headcount of 2.
        OuvrirAvecLignes({"CNS", "T2", 1000.5}, {"CNS", "T1", 7}, {"CNS", "T2", 2000.25}, {"SIVP", "T2", 99})
        Sql(Base, "UPDATE _002_REGIMES SET RGM_TAUX_SECURITE = 16.57, RGM_TAUX_ACCIDENT = 1.5")
        Sql(Base, "INSERT INTO _002_REGIMES (RGM_DOSSIER, RGM_ID_REGIME, RGM_ID_INTITULE) VALUES ('D01', 'SIVP', 'Stage')")
        Dim principale As frmPrincipal = Nothing
        Dim recap As frmRecapTrimestre = Nothing
        Ui(Sub()
               principale = Principal
               principale.mnuReAnnexe2Recap.PerformClick()
               recap = ObteRio.My.MyProject.Forms.frmRecapTrimestre
           End Sub)
        Ui(Sub()
               ' A quarter with no recap yet is computed and saved as it opens.
               Assert.Equal({"3000,75", "3000,75", "16,57", "1,5", "497,224", "45,011", "542,235", "2", "2", "0"},
                            {recap.txtSécuritéAss.Text, recap.txtAccidentAss.Text, recap.txtSécuritéTaux.Text, recap.txtAccidentTaux.Text, recap.txtSécuritéAPayer.Text.Trim(),
                             recap.txtAccidentAPayer.Text.Trim(), recap.txtTotalAPayer.Text.Trim(), recap.txtEffectifTotal.Text, recap.txtEffectifPermanent.Text, recap.txtEffectifOccasionnel.Text})
               Assert.Equal(542.235, Trimestres().Rows(0)("TRM_APAYER_TOTAL"))
               recap.txtSécuritéTaux.Text = "20"
               recap.txtPénalités.Text = "10"
               recap.cmbModePaiement.Text = "Chèque"
               recap.txtChèqueNum.Text = "123"
               recap.txtFaitA.Text = "TUNIS"
               ' The new rate is applied at once: 3000,75 × 20 % = 600,150. The total 600,150 +
               ' 45,011 + 10 of penalties gives 655,161.
               Assert.Equal({"600,150", "655,161"}, {recap.txtSécuritéAPayer.Text.Trim(), recap.txtTotalAPayer.Text.Trim()})
               recap.btnEnregistrer.PerformClick()
               Dim ligne As DataRow = Trimestres().Rows.Cast(Of DataRow).Single()
               ' The saved contribution, 645,161, is the two amounts to pay without the penalties.
               ' The total adds the 10 of penalties.
               Assert.Equal({"T2", "CNS", 600.15, 645.161, 10.0, 655.161, 2.0}, {ligne("TRM_TRIMESTRE"), ligne("TRM_ANNEXE"), ligne("TRM_APAYER_SECURITE"), ligne("TRM_APAYER_COTISATION"), ligne("TRM_APAYER_PENALITES"), ligne("TRM_APAYER_TOTAL"), ligne("TRM_EFFECTIF_TOTAL")})
               ' Saving also writes the typed rate back to the CNS regime row.
               Assert.Equal(20.0, ConnexionBDD.DTS(Base, "_002_REGIMES", "RGM_ID_REGIME", "=", "CNS").Tables(0).Rows(0)("RGM_TAUX_SECURITE"))
               recap.btnApercu.PerformClick()
           End Sub)
        Ui(Sub()
               Dim apercu As DataGridView = GrilleDe(ObteRio.My.MyProject.Forms.frmEtatRecap.CrystalReportViewer1)
               Assert.Equal(1, apercu.Rows.Count)
               Assert.Equal({"SOCIETE UN", "T2", 655.161}, {apercu.Rows(0).Cells("STE_RAISON").Value, apercu.Rows(0).Cells("TRM_TRIMESTRE").Value, apercu.Rows(0).Cells("TRM_APAYER_TOTAL").Value})
               ObteRio.My.MyProject.Forms.frmEtatRecap.Close()
               ' A regime without recap gets its own computed row, none of the previous regime's typed values.
               recap.cmbRégimePaie.Text = "SIVP"
               Dim sivp As DataRow = Trimestres().Select("TRM_ANNEXE = 'SIVP'").Single()
               Assert.Equal({0.0, "", "", ""}, {sivp("TRM_APAYER_PENALITES"), sivp("TRM_PAIEMENT_MODE"), sivp("TRM_PAIEMENT_CHQ_NUM"), sivp("TRM_FAIT_A")})
               ' Saved rows reload their own payment mode: CNS its cheque, SIVP none.
               recap.cmbRégimePaie.Text = "CNS"
               Assert.Equal("Chèque", recap.cmbModePaiement.Text)
               recap.cmbRégimePaie.Text = "SIVP"
               Assert.Equal(-1, recap.cmbModePaiement.SelectedIndex)
               ' The close runs in this call, and its effect is checked in the next one.
               recap.btnAnnuler.PerformClick()
           End Sub)
        Ui(Sub()
               Assert.True(principale.Visible)
               Assert.Empty(principale.MdiChildren)
           End Sub)
    End Sub

    <Fact>
    Public Sub UnRecapEnregistreSeChargePuisSActualise()
        OuvrirAvecLignes({"CNS", "T4", 1000})
        ' A saved T4 recap with a base of 5000, a headcount of 3 and penalties of 5 disagrees with
        ' the single detail line of 1000.
        Sql(Base, "INSERT INTO _004_TRIMESTRES (TRM_DOSSIER, TRM_EXERCICE, TRM_ANNEXE, TRM_TRIMESTRE, TRM_ASSIETTE_SECURITE, TRM_TAUX_SECURITE, TRM_APAYER_PENALITES, TRM_EFFECTIF_TOTAL) VALUES ('D01', '2024', 'CNS', 'T4', 5000, 10, 5, 3)")
        Ui(Sub() Principal.mnuReAnnexe4Recap.PerformClick())
        Ui(Sub()
               Dim recap As frmRecapTrimestre = ObteRio.My.MyProject.Forms.frmRecapTrimestre
               ' The saved values are shown as stored, not recomputed. Amounts get three decimals
               ' and the rate gets two. Saving stays disabled until Actualiser is used.
               Assert.Equal({"5 000,000", "10,00", "5,000", "3"}, {recap.txtSécuritéAss.Text, recap.txtSécuritéTaux.Text, recap.txtPénalités.Text, recap.txtEffectifTotal.Text})
               Assert.Equal({"Si vous voulez recalculer les effectifs, les assiettes et les taux, cliquer sur le bouton 'ACTUALISER'."}, Messages)
               Assert.False(recap.btnEnregistrer.Enabled)
               recap.btnActualiser.PerformClick()
               Dim ligne As DataRow = Trimestres().Rows.Cast(Of DataRow).Single()
               ' Actualiser writes to the table itself. The base and the headcount come from the
               ' details (1000 and 1), the rates are recomputed to values this test never set, and
               ' the saved penalties of 5 are kept.
               Assert.Equal({1000.0, 25.75, 0.5, 5.0, 1.0}, {ligne("TRM_ASSIETTE_SECURITE"), ligne("TRM_TAUX_SECURITE"), ligne("TRM_TAUX_ACCIDENT"), ligne("TRM_APAYER_PENALITES"), ligne("TRM_EFFECTIF_TOTAL")})
           End Sub)
    End Sub

    <Fact>
    Public Sub DetailsTrimestre()
        Dim lignes As New List(Of Object())
        For i As Integer = 1 To 14
            lignes.Add({"CNS", "T3", i})
        Next
        ' Another regime's line, shown under its own regime only.
        lignes.Insert(3, {"SIVP", "T3", 99})
        lignes.Add({"CNS", "T1", 7})
        OuvrirAvecLignes(lignes.ToArray())
        Sql(Base, "INSERT INTO _002_REGIMES (RGM_DOSSIER, RGM_ID_REGIME, RGM_ID_INTITULE) VALUES ('D01', 'SIVP', 'Stage')")
        ' Pages left from before, in the reverse order.
        Sql(Base, "UPDATE _003_DETAILS_ANNEXES SET DET_PAGE = '001', DET_NUM = printf('%02d', 20 - DET_NUM_ORDRE)")
        Dim principale As frmPrincipal = Nothing
        Ui(Sub()
               principale = Principal
               principale.mnuReAnnexe3.PerformClick()
           End Sub)
        Ui(Sub()
               Dim etat As frmEtat = ObteRio.My.MyProject.Forms.frmEtat
               Dim grille As DataGridView = GrilleDe(etat.CrystalReportViewer1)
               Dim attendu As New List(Of String)
               For k As Integer = 1 To 14
                   ' Twelve lines fit on each page. For example, k = 13 gives page "002", line
                   ' "01" and "SALARIE 14", the name skipping the SIVP line's number 4.
                   attendu.Add(Right("00" & ((k - 1) \ 12 + 1), 3) & "/" & Right("0" & ((k - 1) Mod 12 + 1), 2) & " SALARIE " & If(k < 4, k, k + 1))
               Next
               Assert.Equal(attendu, grille.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("DET_PAGE").Value & "/" & r.Cells("DET_NUM").Value & " " & r.Cells("DET_NOM_PRENOM").Value))
               ' The detail section's height is (15120 − 3720) \ 12 = 950, the same 12 as the
               ' lines per page.
               Assert.Equal((15120 - (1440 + 1080 + 720 + 480)) \ 12, etat.crstDétailTrimestre1.Section3.Height)
               etat.cmbRégimePaie.Text = "SIVP"
               Assert.Equal({"SALARIE 4"}, grille.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("DET_NOM_PRENOM").Value))
               Assert.Equal("Stage", etat.lblRégimePaie.Text)
               ' Another quarter asked while the window is open shows that quarter's lines.
               principale.mnuReAnnexe1.PerformClick()
           End Sub)
        Ui(Sub()
               Dim etat As frmEtat = ObteRio.My.MyProject.Forms.frmEtat
               Assert.Equal({"SALARIE 16"}, GrilleDe(etat.CrystalReportViewer1).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("DET_NOM_PRENOM").Value))
               etat.Close()
           End Sub)
        Ui(Sub() Assert.True(principale.Visible))
    End Sub
End Class
