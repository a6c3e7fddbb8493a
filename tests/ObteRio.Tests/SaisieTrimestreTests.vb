Imports ObteRio

''' <summary>Saisie Trimestre, Recherche bénéficiaire, Copier un trimestre, Générer Fichier Texte and the spreadsheet template.</summary>
Public Class SaisieTrimestreTests
    Inherits TestFenetres

    ''' <summary>
    ''' Each read goes through My.Forms, so the tests act on the default instance that the menu
    ''' opened, not on a copy of their own.
    ''' </summary>
    Private ReadOnly Property Saisie As frmSaisieTrimestre
        Get
            Return ObteRio.My.MyProject.Forms.frmSaisieTrimestre
        End Get
    End Property

    ''' <summary>Dossier D01 (exercice 2024, regimes CNS and SIVP) opened from the main window, then a quarter's entry window.</summary>
    Private Sub OuvrirLeTrimestre(ByVal trimestre As Func(Of ToolStripItem))
        UnDossier("2024")
        ' Sets the matricule key to '8' on every company row; the generated file test expects it
        ' zero-padded as "08" in each record.
        Sql(Base, "UPDATE _001_SOCIETES SET STE_MAT_CLEF = '8'")
        ' Adds SIVP as a second regime of D01 with exploitation code '12', which the window shows
        ' as its label and the file writes as "0012".
        Sql(Base, "INSERT INTO _002_REGIMES (RGM_DOSSIER, RGM_ID_REGIME, RGM_ID_INTITULE, RGM_CODE_EXPLOITATION) VALUES ('D01', 'SIVP', 'Stage SIVP', '12')")
        Ouvrir()
        ' The menu item is passed as a function so it is read only after the main window is open;
        ' clicking it opens the entry window for that quarter.
        Ui(Sub() trimestre().PerformClick())
    End Sub

    ''' <summary>A declaration line: dossier, exercice, regime, quarter, order number, name, total.</summary>
    Private Sub Ligne(ByVal dossier As String, ByVal exercice As String, ByVal regime As String, ByVal trimestre As String, ByVal ordre As String, ByVal nom As String, ByVal total As Double)
        ' Every line gets RALRENIA number '123', key '4' and CIN '5678', and the file later pads
        ' these to "00000123", "04" and "00005678". The monthly amounts 1, 2 and 3 do not add up
        ' to the total, so assertions show which column a step reads.
        Sql(Base, "INSERT INTO _003_DETAILS_ANNEXES (DET_DOSSIER, DET_EXERCICE, DET_ANNEXE, DET_TRIMESTRE, DET_NUM_ORDRE, DET_RALRENIA_SALARIE, DET_RALRENIA_CLEF, DET_NOM_PRENOM, DET_CIN, DET_SAL_BRUT1, DET_SAL_BRUT2, DET_SAL_BRUT3, DET_SAL_TOTAL, DET_NUM_INTERNE) " &
            "VALUES (@0, @1, @2, @3, @4, '123', '4', @5, '5678', 1, 2, 3, @6, '')", dossier, exercice, regime, trimestre, ordre, nom, total)
    End Sub

    ''' <summary>
    ''' Passes column, operator and value triples that keep dossier D01 and exercice 2024, and
    ''' filters only on regime and quarter.
    ''' </summary>
    Private Function Lignes(ByVal regime As String, ByVal trimestre As String) As DataTable
        Return ConnexionBDD.DTS(Base, "_003_DETAILS_ANNEXES", "DET_DOSSIER", "=", "D01", "DET_EXERCICE", "=", "2024", "DET_ANNEXE", "=", regime, "DET_TRIMESTRE", "=", trimestre).Tables(0)
    End Function

    ''' <summary>
    ''' The number and CIN are fixed, while the key and the three months vary, so a test can leave
    ''' the key empty or try several decimal spellings.
    ''' </summary>
    Private Sub Saisir(ByVal nom As String, ByVal clef As String, ByVal mois1 As String, ByVal mois2 As String, ByVal mois3 As String)
        Saisie.txtNomPrenom.Text = nom
        Saisie.txtMatRALRENIANum.Text = "00012345"
        Saisie.txtMatRALRENIAClef.Text = clef
        Saisie.txtCIN.Text = "01234567"
        Saisie.txtBrut1.Text = mois1
        Saisie.txtBrut2.Text = mois2
        Saisie.txtBrut3.Text = mois3
    End Sub

    <Fact>
    Public Sub SaisirModifierEtSupprimerUneLigne()
        OuvrirLeTrimestre(Function() Principal.mnuTrAnnexe1)
        Ui(Sub()
               Assert.Equal("Saisie Trimestre 1-2024", Saisie.Text)
               ' The three flags are joined with Or, so the assertion holds only when the
               ' Traitements menu and both quarter buttons are all disabled while the entry window
               ' is open.
               Assert.False(Principal.mnuTraitements.Enabled Or Principal.tlstrpSaTrimestre1.Enabled Or Principal.tlstrpSaTrimestre4.Enabled)
               Saisie.cmbRégimePaie.Text = "SIVP"
               Assert.Equal("Stage SIVP", Saisie.lblRégimePaie.Text)
               Assert.Equal("000001", Saisie.txtNumOrdre.Text)
               ' The three months use space grouping, a comma decimal and three decimals. Their
               ' sum is 1000.5 + 1000.25 + 999.125 = 2999.875. It is compared through Format
               ' because the separators depend on the culture.
               Saisir("BEN SALAH ALI", "12", "1 000,500", "1000,25", "999,125")
               Assert.Equal(Format(2999.875, "# ##0.000"), Saisie.txtBrutTotal.Text)
               Saisie.btnValider.PerformClick()
               Dim ligne As DataRow = Lignes("SIVP", "T1").Rows(0)
               Assert.Equal({"000001", "00012345", "12", "BEN SALAH ALI", "01234567"}, {ligne("DET_NUM_ORDRE"), ligne("DET_RALRENIA_SALARIE"), ligne("DET_RALRENIA_CLEF"), ligne("DET_NOM_PRENOM"), ligne("DET_CIN")})
               ' The amounts come back as decimals with every typed digit kept.
               Assert.Equal({1000.5D, 1000.25D, 999.125D, 2999.875D}, {ligne("DET_SAL_BRUT1"), ligne("DET_SAL_BRUT2"), ligne("DET_SAL_BRUT3"), ligne("DET_SAL_TOTAL")})
               ' After a save the window proposes the next order number.
               Assert.Equal("000002", Saisie.txtNumOrdre.Text)
               ' The grid, bound again, keeps its columns as the window set them.
               Assert.Equal({False, True}, {Saisie.dtgvDétails.Columns(0).Visible, Saisie.dtgvDétails.Columns(9).Visible})
               Assert.Equal("Nom & Prénom", Saisie.dtgvDétails.Columns(9).HeaderText)
               ' Editer on the grid's line, then Modifier.
               Saisie.dtgvDétails.CurrentCell = Saisie.dtgvDétails(9, 0)
               Saisie.cntxtGEditer.PerformClick()
               Assert.Equal({"000001", "BEN SALAH ALI", "&Modifier", "&Annuler"}, {Saisie.txtNumOrdre.Text, Saisie.txtNomPrenom.Text, Saisie.btnValider.Text, Saisie.btnAnnuler.Text})
               Saisie.txtBrut3.Text = "0"
               Saisie.btnValider.PerformClick()
               ' Modifier updates the same row rather than adding one. With month 3 set to 0, the
               ' total becomes 1000.5 + 1000.25 = 2000.75.
               Assert.Equal(2000.75D, Lignes("SIVP", "T1").Rows(0)("DET_SAL_TOTAL"))
               ' Once the change is saved, the window leaves edit mode and proposes the next free
               ' number again.
               Assert.Equal("000002", Saisie.txtNumOrdre.Text)
               ' Supprimer: No keeps the line, Yes deletes it.
               Saisie.dtgvDétails.Rows(0).Selected = True
               Reponses.Enqueue(DialogResult.No)
               Saisie.cntxtGSupprimer.PerformClick()
               Assert.Equal(1, Lignes("SIVP", "T1").Rows.Count)
               Saisie.dtgvDétails.Rows(0).Selected = True
               Saisie.cntxtGSupprimer.PerformClick()
               Assert.Equal(0, Lignes("SIVP", "T1").Rows.Count)
               ' Both delete attempts show the same confirmation, so it appears twice in Messages.
               Assert.Equal(2, Messages.Where(Function(m) m = "Vous êtes sur le point de supprimer toute la sélection. Voulez-vous continuer?").Count())
               ' With no line left, numbering starts again at 000001.
               Assert.Equal("000001", Saisie.txtNumOrdre.Text)
           End Sub)
        ' Annuler, clicked outside edit mode, closes the window.
        Ui(Sub() Saisie.btnAnnuler.PerformClick())
        Ui(Sub()
               Assert.Empty(Principal.MdiChildren)
               ' Closing the entry window leaves no MDI child and enables the menus that were
               ' disabled while it was open.
               Assert.True(Principal.Visible And Principal.mnuTraitements.Enabled And Principal.tlstrpSaTrimestre1.Enabled And Principal.tlstrpSaTrimestre4.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub LeNumeroProposeSuitLaDerniereLigneDuRegimeEtDuTrimestre()
        ' The proposed number is the highest existing number for the shown regime and quarter plus
        ' one. CNS T2 holds 000001 and 000007, so it proposes 000008. SIVP T2 holds 000003, so it
        ' proposes 000004. CNS T3 with 000020 is left out.
        Ligne("D01", "2024", "CNS", "T2", "000001", "A", 1)
        Ligne("D01", "2024", "CNS", "T2", "000007", "B", 1)
        Ligne("D01", "2024", "SIVP", "T2", "000003", "C", 1)
        Ligne("D01", "2024", "CNS", "T3", "000020", "D", 1)
        OuvrirLeTrimestre(Function() Principal.tlstrpSaTrimestre2)
        Ui(Sub()
               ' CNS is the regime selected when the window opens, and the grid lists only its two
               ' T2 lines.
               Assert.Equal({"Saisie Trimestre 2-2024", "CNS", "000008"}, {Saisie.Text, Saisie.cmbRégimePaie.Text, Saisie.txtNumOrdre.Text})
               Assert.Equal(2, Saisie.dtgvDétails.Rows.Count)
               Saisie.cmbRégimePaie.Text = "SIVP"
               Assert.Equal("000004", Saisie.txtNumOrdre.Text)
               Assert.Equal("C", Saisie.dtgvDétails(9, 0).Value)
           End Sub)
    End Sub

    <Fact>
    Public Sub UneNouvelleLigneNeGardePasLaClefDeLaPrecedente()
        Ligne("D01", "2024", "CNS", "T1", "000001", "A", 6)
        Sql(Base, "INSERT INTO _003_DETAILS_ANNEXES (DET_DOSSIER, DET_EXERCICE, DET_ANNEXE, DET_TRIMESTRE, DET_NUM_ORDRE, DET_NOM_PRENOM) VALUES ('D01', '2024', 'CNS', 'T1', '000002', 'B')")
        OuvrirLeTrimestre(Function() Principal.mnuTrAnnexe1)
        Ui(Sub()
               Saisir("UN", "12", "1", "2", "3")
               Saisie.btnValider.PerformClick()
               ' A save clears the identity fields, so the next line cannot inherit the previous
               ' key.
               Assert.Equal({"", "", "", ""}, {Saisie.txtNomPrenom.Text, Saisie.txtMatRALRENIANum.Text, Saisie.txtMatRALRENIAClef.Text, Saisie.txtCIN.Text})
               Saisir("DEUX", "", "1", "2", "3")
               ' Valider stays disabled while the key is empty.
               Assert.False(Saisie.btnValider.Enabled)
               ' A line whose columns are empty, shown after another, keeps none of its values.
               Saisie.txtNumOrdre.Text = "000001"
               Saisie.txtNumOrdre.Text = "000002"
               ' NULL columns show as empty boxes, the total included.
               Assert.Equal({"B", "", "", ""}, {Saisie.txtNomPrenom.Text, Saisie.txtCIN.Text, Saisie.txtMatRALRENIAClef.Text, Saisie.txtBrutTotal.Text})
               Assert.False(Saisie.btnValider.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub RechercherUnBeneficiaireDejaDeclare()
        Ligne("D01", "2023", "CNS", "T4", "000001", "BEN SALAH ALI", 1)
        Ligne("D01", "2024", "CNS", "T1", "000001", "TRABELSI MONA", 1)
        Ligne("D02", "2024", "CNS", "T1", "000001", "SALHI SAMI", 1)
        ' A NULL CIN lets the test check that choosing this beneficiary clears a CIN box already
        ' filled in.
        Sql(Base, "UPDATE _003_DETAILS_ANNEXES SET DET_CIN = NULL WHERE DET_NOM_PRENOM = 'TRABELSI MONA'")
        OuvrirLeTrimestre(Function() Principal.mnuTrAnnexe1)
        Dim liste As frmListeRechercheBénéficiaire = Nothing
        Ui(Sub()
               Saisie.txtCIN.Text = "01234567"
               Saisie.txtNomPrenom.Text = "SAL"
               ' F9 in the name box opens the search list with the typed text "SAL" as its filter.
               Declencher(Saisie.txtNomPrenom, "OnKeyDown", New KeyEventArgs(Keys.F9))
               liste = ObteRio.My.MyProject.Forms.frmListeRechercheBénéficiaire
           End Sub)
        Ui(Sub()
               ' Cell 3 holds the name. Only the D01 line from 2023 matches "SAL": TRABELSI MONA
               ' does not contain it, and SALHI SAMI belongs to D02.
               Assert.Equal({"BEN SALAH ALI"}, liste.dtgvListeChoix.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value))
               liste.chkTousLesDossiers.Checked = True
               ' Ticking the box adds matches from other dossiers. The names are sorted because
               ' their order is not asserted.
               Assert.Equal({"BEN SALAH ALI", "SALHI SAMI"}, liste.dtgvListeChoix.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value).OrderBy(Function(n) n))
               liste.chkTousLesDossiers.Checked = False
               liste.txtFiltre.Text = ""
               ' With an empty filter and one dossier, both D01 beneficiaries are listed, whatever
               ' their exercice.
               Assert.Equal(2, liste.dtgvListeChoix.Rows.Count)
           End Sub)
        Ui(Sub()
               ' The row is found by name because row order is not asserted.
               Dim ligne As DataGridViewRow = liste.dtgvListeChoix.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value = "TRABELSI MONA")
               liste.dtgvListeChoix.CurrentCell = ligne.Cells(3)
               ' A double click copies the name, RALRENIA number, key and CIN into the entry
               ' window.
               Declencher(liste.dtgvListeChoix, "OnDoubleClick", EventArgs.Empty)
               ' The beneficiary's empty CIN empties the box.
               Assert.Equal({"TRABELSI MONA", "123", "4", ""}, {Saisie.txtNomPrenom.Text, Saisie.txtMatRALRENIANum.Text, Saisie.txtMatRALRENIAClef.Text, Saisie.txtCIN.Text})
           End Sub)
        ' The list closes once a beneficiary is chosen.
        Ui(Sub() Assert.True(liste.IsDisposed))
    End Sub

    <Fact>
    Public Sub CopierUnTrimestreAvecOuSansLesMontants()
        Ligne("D01", "2024", "CNS", "T1", "000001", "A", 100.5)
        Ligne("D01", "2024", "CNS", "T1", "000002", "B", 200)
        Ligne("D01", "2024", "CNS", "T2", "000001", "ANCIENNE", 9)
        Ligne("D01", "2024", "CNS", "T2", "000005", "ANCIENNE", 9)
        ' This menu item opens quarter 2, which is the target of the copy from T1.
        OuvrirLeTrimestre(Function() Principal.mnuTrAnnexe2)
        ' The first pass copies without amounts. The second pass copies over that result with
        ' amounts, so replacing existing T2 lines is checked twice.
        For Each sansMontants As Boolean In {True, False}
            Dim copie As frmDupliquer = Nothing
            Ui(Sub()
                   Saisie.btnDupliquer.PerformClick()
                   copie = ObteRio.My.MyProject.Forms.frmDupliquer
               End Sub)
            Ui(Sub()
                   copie.cmbTrimestreSource.Text = "T1"
                   copie.chkImporterSansMontants.Checked = sansMontants
                   copie.btnValider.PerformClick()
               End Sub)
            Ui(Sub()
                   ' T2 already holds lines, so a confirmation comes before the success message.
                   ' Messages is cleared so the next pass starts empty.
                   Assert.Equal({"Etes-vous sûr de vouloir supprimer les données que vous avez déjà saisies au trimestre : 2024-T2 ?", "Opération terminée avec succès !"}, Messages)
                   Messages.Clear()
                   Assert.Equal({"A", "B"}, Lignes("CNS", "T2").Rows.Cast(Of DataRow).Select(Function(r) r("DET_NOM_PRENOM")))
                   ' Without amounts, each total is 0. With amounts, the T1 totals 100.5 and 200
                   ' are copied.
                   Assert.Equal(If(sansMontants, {0D, 0D}, {100.5D, 200D}), Lignes("CNS", "T2").Rows.Cast(Of DataRow).Select(Function(r) CDec(r("DET_SAL_TOTAL"))))
                   ' The old T2 lines, including 000005, are gone, so the grid holds two lines and
                   ' the next number is 000003.
                   Assert.Equal({"2", "000003"}, {CStr(Saisie.dtgvDétails.Rows.Count), Saisie.txtNumOrdre.Text})
                   Assert.DoesNotContain(copie, Principal.MdiChildren)
               End Sub)
        Next
    End Sub

    <Fact>
    Public Sub GenererLeFichierEstRefuseEnDemoEtSansLigne()
        OuvrirLeTrimestre(Function() Principal.mnuTrAnnexe1)
        Ui(Sub()
               ' The first click, with the default setting, is refused with the message asking for
               ' a full version.
               Saisie.btnGénérerTexte.PerformClick()
               ' Setting lblEMPType to what CRYPTAGE.MD55 returns for "PME" lets the second click
               ' get past that refusal. It then stops because CNS T1 has no lines.
               ObteRio.My.Settings.lblEMPType = CRYPTAGE.MD55("PME")
               Saisie.btnGénérerTexte.PerformClick()
           End Sub)
        Assert.Equal({"Vous devrez avoir une version définitive pour pouvoir générer les fichiers de la déclaration trimestrielle RALRENIA" & vbNewLine & "N'hésitez pas à nous contacter.",
                      "Cet annexe ne contient pas d'enregistrements."}, Messages)
    End Sub

    <Fact>
    Public Sub GenererLeFichierDeLaDeclaration()
        For i As Integer = 1 To 13
            ' Order numbers are zero-padded to six digits, for example Right("00000" & 13, 6) =
            ' "000013".
            Ligne("D01", "2024", "SIVP", "T1", Strings.Right("00000" & i, 6), "NOM " & i, 1026.87)
        Next
        ' This CNS line must stay out of the SIVP file.
        Ligne("D01", "2024", "CNS", "T1", "000001", "AUTRE REGIME", 1)
        Dim fichier As String = IO.Path.Combine(IO.Path.GetDirectoryName(Base), "declaration.txt")
        OuvrirLeTrimestre(Function() Principal.mnuTrAnnexe1)
        Ui(Sub()
               ObteRio.My.Settings.lblEMPType = CRYPTAGE.MD55("PME")
               Saisie.cmbRégimePaie.Text = "SIVP"
               ' The generation writes to this path, as the success message and the file read
               ' below show.
               FichierChoisi = fichier
               Saisie.btnGénérerTexte.PerformClick()
               Assert.Equal({"Votre fichier " & fichier & " a été généré avec succès."}, Messages)
               Assert.Equal({"001", "12", "002", "01"}, {Saisie.dtgvDétails(5, 11).Value, Saisie.dtgvDétails(6, 11).Value, Saisie.dtgvDétails(5, 12).Value, Saisie.dtgvDétails(6, 12).Value})
           End Sub)
        Dim lignes As String() = IO.File.ReadAllLines(fichier)
        Assert.Equal(13, lignes.Length)
        ' Every record has a fixed width: 8+2+4+1+4+3+2+8+2+60+8+10+10 = 122.
        Assert.All(lignes, Sub(l) Assert.Equal(122, l.Length))
        ' Matricule, clef, exploitation, quarter, exercice, page, line, RALRENIA number and key, name (60), CIN, gross in thousandths, 10 spaces.
        Assert.Equal("01234567" & "08" & "0012" & "1" & "2024" & "002" & "01" & "00000123" & "04" & "NOM 13".PadRight(60) & "00005678" & "0001026870" & Space(10), lignes(12))
        ' Offset 19 skips matricule, key, exploitation, quarter and exercice (8+2+4+1+4), so these
        ' five characters are the page and line.
        Assert.Equal("001" & "12", lignes(11).Substring(19, 5))
        ' A line without total stops the file there, closed on the lines before it.
        Sql(Base, "UPDATE _003_DETAILS_ANNEXES SET DET_SAL_TOTAL = NULL WHERE DET_NOM_PRENOM = 'NOM 13'")
        Ui(Sub()
               FichierChoisi = fichier & ".2"
               Saisie.btnGénérerTexte.PerformClick()
           End Sub)
        ' Messages is not cleared between the two runs, so index 1 is the message from this second
        ' run.
        Assert.EndsWith("Erreur survenue à la ligne : 13", Messages(1))
        ' The twelve records before the failing line are still written.
        Assert.Equal(12, IO.File.ReadAllLines(fichier & ".2").Length)
    End Sub

    <Fact>
    Public Sub LeDemarragePlaceLeModeleDeSaisieSansRemplacerCeluiQuiExiste()
        ' The template is placed under the roaming application-data folder.
        Dim modele As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "ObteRio", "Templates", "Modèle de saisie RALRENIA.xlt")
        ' The template is deleted first, so the start-up must create it.
        If IO.File.Exists(modele) Then IO.File.Delete(modele)
        Ui(Sub() Principal.Show())
        Dim feuille As New Xml.XmlDocument
        feuille.Load(modele)
        Dim espaces As New Xml.XmlNamespaceManager(feuille.NameTable)
        ' The template is SpreadsheetML XML, so the "ss" prefix is bound to its namespace for the
        ' XPath queries.
        espaces.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
        ' Reads the Data text of each cell in the first row of every worksheet table, which is the
        ' header row.
        Dim entetes = feuille.SelectNodes("/ss:Workbook/ss:Worksheet/ss:Table/ss:Row[1]/ss:Cell/ss:Data", espaces).Cast(Of Xml.XmlNode).Select(Function(n) n.InnerText)
        Assert.Equal({"Num. RALRENIA", "Nom & Prénom", "C.I.N", "Brut Mois 1", "Brut Mois 2", "Brut Mois 3", "Brut Total"}, entetes)
        IO.File.WriteAllText(modele, "celui de l'utilisateur")
        Ui(Sub()
               ' Disposing the main window and showing it again runs its start-up a second time.
               ' The user's template written above must come through unchanged.
               Principal.Dispose()
               Principal.Show()
           End Sub)
        Assert.Equal("celui de l'utilisateur", IO.File.ReadAllText(modele))
    End Sub
End Class
