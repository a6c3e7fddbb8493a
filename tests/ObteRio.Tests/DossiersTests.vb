Imports ObteRio

Public Class DossiersTests
    Inherits TestFenetres

    ''' <summary>
    ''' Returns the default instance kept by My.MyProject.Forms, so every read gives that one window
    ''' instead of building a new one.
    ''' </summary>
    Private ReadOnly Property APropos As frmAPropos
        Get
            Return ObteRio.My.MyProject.Forms.frmAPropos
        End Get
    End Property

    ''' <summary>
    ''' Same default-instance access, for the regimes window the Gestion des régimes menu opens.
    ''' </summary>
    Private ReadOnly Property Regimes As frmDeclare
        Get
            Return ObteRio.My.MyProject.Forms.frmDeclare
        End Get
    End Property

    ''' <summary>Dossier D01 with all its fields, a logo and exercise 2024, opened from Fichier > Ouvrir.</summary>
    Private Sub OuvrirUnDossier()
        ' The logo column takes image bytes, so a 4×4 bitmap is encoded as PNG in memory and
        ' passed through logo.ToArray().
        Dim logo As New IO.MemoryStream
        Using image As New Bitmap(4, 4)
            image.Save(logo, Imaging.ImageFormat.Png)
        End Using
        ' Thirteen values fill a whole _001_SOCIETES row in column order, with no column list; the
        ' parts 1234567, A, P, M and 000 are the ones the A propos test reads back joined as
        ' 1234567APM000.
        Sql(Base, "INSERT INTO _001_SOCIETES VALUES (@0, @1, @2, @3, @4, @5, @6, @7, @8, @9, @10, @11, @12)", "D01", "SOCIETE UN", "12345678", "12", "0001", "COMMERCE", "TUNIS", logo.ToArray(), "1234567", "A", "P", "M", "000")
        ' Without an exercise row the dossier would open on Gestion des Exercices, as the exercise
        ' test shows, so one exercise is added.
        Sql(Base, "INSERT INTO _002_EXERCICES (EXE_DOSSIER, EXE_EXERCICE) VALUES (@0, @1)", "D01", "2024")
        ' Both rows go in before Ouvrir, so the open finds them.
        Ouvrir()
    End Sub

    ''' <summary>Fills Nouvelle Société with a valid dossier, the category chosen last.</summary>
    Private Sub Remplir(ByVal raison As String)
        ' Each value passes the fiscal ID check: an 8-digit RALRENIA number, a 2-digit key, a
        ' 7-character MF and a 3-digit secondary establishment; the refusal test then breaks one
        ' of them at a time.
        APropos.txtRaisonSociale.Text = raison
        APropos.txtMatriculeRALRENIA.Text = "12345678"
        APropos.txtClef.Text = "12"
        APropos.txtCodeExploitation.Text = "0001"
        APropos.txtMF.Text = "1234567"
        APropos.cmbMatricule.Text = "A"
        APropos.cmbCodeTVA.Text = "P"
        APropos.txtEtabSecondaire.Text = "000"
        APropos.cmbCodeCatégorie.Text = "M"
    End Sub

    ''' <summary>
    ''' Creates D01 through Nouvelle Société, then tries D02 and expects the demo licence to refuse
    ''' it, leaving one row and no child window.
    ''' </summary>
    <Fact>
    Public Sub NouvelleSocieteCreeLeDossierEtLaDemoEnRefuseUnSecond()
        Ui(Sub()
               Principal.Show()
               Principal.mnuFiNouveauDossier.PerformClick()
           End Sub)
        Ui(Sub()
               ' The code is proposed, not typed: D01 while the table is empty, D02 once D01 is
               ' stored.
               Assert.Equal("D01", APropos.txtCodeSociété.Text)
               Remplir("SOCIETE UN")
               APropos.btnValider.PerformClick()
           End Sub)
        Ui(Sub()
               Assert.Equal({"Votre dossier a été créé avec succès."}, Messages)
               Dim dossier As DataRow = ConnexionBDD.DTS(Base, "_001_SOCIETES").Tables(0).Rows(0)
               Assert.Equal({"D01", "SOCIETE UN", "1234567", "M"}, {dossier("STE_ID"), dossier("STE_RAISON"), dossier("STE_MF_IDENT"), dossier("STE_MF_CAT")})
               ' No logo was chosen here, yet the saved STE_LOGO decodes through StreamToImage to
               ' a 16×16 image.
               Assert.Equal(New Size(16, 16), frmAPropos.StreamToImage(dossier("STE_LOGO")).Size)
               ' The window is opened again with D01 stored, to check the next proposed code.
               Principal.mnuFiNouveauDossier.PerformClick()
           End Sub)
        Ui(Sub()
               Assert.Equal("D02", APropos.txtCodeSociété.Text)
               Remplir("SOCIETE DEUX")
               APropos.btnValider.PerformClick()
               ' Index 1, because index 0 holds the creation message of D01; StartsWith leaves the
               ' rest of the refusal text unchecked.
               Assert.StartsWith("La version que vous avez ne vous permet plus de créer de dossiers.", Messages(1))
               Assert.Equal(1, ConnexionBDD.DTS(Base, "_001_SOCIETES").Tables(0).Rows.Count)
               Assert.Empty(Principal.MdiChildren)
           End Sub)
    End Sub

    ''' <summary>
    ''' Each invalid entry must add exactly one message and no row; the expected list follows the
    ''' click order.
    ''' </summary>
    <Fact>
    Public Sub NouvelleSocieteRefuseUnMatriculeErroneOuDesChampsVides()
        Ui(Sub()
               Principal.Show()
               Principal.mnuFiNouveauDossier.PerformClick()
           End Sub)
        Ui(Sub()
               Remplir("SOCIETE UN")
               ' Remplir's values light the good indicator, and cutting the secondary
               ' establishment to two digits switches to the error one without any click.
               Assert.True(APropos.picBénéficiairesGood.Visible And Not APropos.picBénéficiaireError.Visible)
               APropos.txtEtabSecondaire.Text = "00"
               Assert.True(APropos.picBénéficiaireError.Visible And Not APropos.picBénéficiairesGood.Visible)
               ' First refusal: the two-digit establishment "00" is still in place.
               APropos.btnValider.PerformClick()
               ' An edit of the RALRENIA number or key keeps the wrong fiscal ID refused.
               APropos.txtMatriculeRALRENIA.Text = "12345679"
               APropos.btnValider.PerformClick()
               ' The key is changed with "00" still present, so this is the third fiscal refusal.
               APropos.txtClef.Text = "13"
               APropos.btnValider.PerformClick()
               ' Remplir("") brings back every valid part, "000" included, and empties only the
               ' raison sociale, so the empty-fields message comes instead of the fiscal one.
               Remplir("")
               APropos.btnValider.PerformClick()
               Remplir("SOCIETE UN")
               ' A letter in the RALRENIA number, then in the key, each brings the fiscal message
               ' back.
               APropos.txtMatriculeRALRENIA.Text = "1234567A"
               APropos.btnValider.PerformClick()
               APropos.txtMatriculeRALRENIA.Text = "12345678"
               APropos.txtClef.Text = "1A"
               APropos.btnValider.PerformClick()
               ' Six clicks, six messages: entries 1 to 3 and 5 to 6 are fiscal refusals, entry 4
               ' is the empty raison sociale.
               Assert.Equal({"Matricule fiscal erroné, veuillez le revoir.", "Matricule fiscal erroné, veuillez le revoir.", "Matricule fiscal erroné, veuillez le revoir.", "Veuillez remplir tous les champs nécessaires.", "Matricule fiscal erroné, veuillez le revoir.", "Matricule fiscal erroné, veuillez le revoir."}, Messages)
               Assert.Equal(0, ConnexionBDD.DTS(Base, "_001_SOCIETES").Tables(0).Rows.Count)
           End Sub)
    End Sub

    ''' <summary>
    ''' Opening A propos while the regimes window is open must leave A propos as the only child,
    ''' loaded with the stored row, and Valider updates that row.
    ''' </summary>
    <Fact>
    Public Sub AProposModifieLeDossierOuvertEtFermeLesAutresFenetres()
        OuvrirUnDossier()
        ' The regimes window is opened first, so the test can see A propos close it.
        Ui(Sub() Principal.mnuInGestionDesRégimesDePaie.PerformClick())
        Ui(Sub() Principal.mnuFiAProposDossier.PerformClick())
        Ui(Sub()
               Assert.Equal({APropos}, Principal.MdiChildren)
               ' The fiscal ID is checked as its five controls joined together, against the parts
               ' OuvrirUnDossier inserted.
               Assert.Equal({"D01", "SOCIETE UN", "1234567APM000"}, {APropos.txtCodeSociété.Text, APropos.txtRaisonSociale.Text, APropos.txtMF.Text & APropos.cmbMatricule.Text & APropos.cmbCodeTVA.Text & APropos.cmbCodeCatégorie.Text & APropos.txtEtabSecondaire.Text})
               APropos.txtRaisonSociale.Text = "SOCIETE RENOMMEE"
               APropos.cmbCodeTVA.Text = "B"
               APropos.btnValider.PerformClick()
               Assert.Equal({"Votre dossier a été modifié avec succès."}, Messages)
               ' Only STE_RAISON and STE_MF_TVA were changed on screen, so these two columns show
               ' that the edit reached the database.
               Dim dossier As DataRow = ConnexionBDD.DTS(Base, "_001_SOCIETES").Tables(0).Rows(0)
               Assert.Equal({"SOCIETE RENOMMEE", "B"}, {dossier("STE_RAISON"), dossier("STE_MF_TVA")})
           End Sub)
    End Sub

    ''' <summary>
    ''' CNS is listed first; R1 is added, reloaded by typing its ID and renamed, and CNS is loaded
    ''' through the context menu, all checked on the grid and the stored row.
    ''' </summary>
    <Fact>
    Public Sub LesRegimesSAjoutentSeModifientEtSEditentDepuisLaGrille()
        OuvrirUnDossier()
        Ui(Sub() Principal.mnuInGestionDesRégimesDePaie.PerformClick())
        Ui(Sub()
               Dim grille As DataGridView = Regimes.dtgvListeChoix
               ' Column 1 holds the regime ID; row 0 is CNS.
               Assert.Equal("CNS", grille(1, 0).Value)
               Regimes.txtRégimeID.Text = "R1"
               Regimes.txtRégimeLibellé.Text = "Saisonniers"
               ' Typed with a comma; the row read at the end holds the number 10.5.
               Regimes.txtTauxSécurité.Text = "10,5"
               Regimes.txtCodeExploit.Text = "0002"
               Regimes.btnValider.PerformClick()
               Assert.Equal("R1", grille(1, 1).Value)
               ' Typing an existing ID loads its fields and turns the button into &Modifier, so
               ' the next Valider updates R1 instead of adding it.
               Regimes.txtRégimeID.Text = "R1"
               Assert.Equal({"&Modifier", "Saisonniers", "10,5"}, {Regimes.btnValider.Text, Regimes.txtRégimeLibellé.Text, Regimes.txtTauxSécurité.Text})
               Regimes.txtRégimeLibellé.Text = "Occasionnels"
               Regimes.btnValider.PerformClick()
               ' After the update the ID box is cleared; column 2 of row 1 holds the title.
               Assert.Equal({"", "Occasionnels"}, {Regimes.txtRégimeID.Text, grille(2, 1).Value})
               ' Editing from the grid follows the current cell's row, here row 0, CNS.
               grille.CurrentCell = grille(1, 0)
               Regimes.cntxtGEditer.PerformClick()
               Assert.Equal({"CNS", "Paie normale", "&Modifier"}, {Regimes.txtRégimeID.Text, Regimes.txtRégimeLibellé.Text, Regimes.btnValider.Text})
               Dim regime As DataRow = ConnexionBDD.DTS(Base, "_002_REGIMES", "RGM_ID_REGIME", "=", "R1").Tables(0).Rows(0)
               ' RGM_TAUX_ACCIDENT was never typed and reads 0.0; the exploitation code keeps its
               ' leading zeros as text.
               Assert.Equal({"Occasionnels", 10.5, 0.0, "0002"}, {regime("RGM_ID_INTITULE"), regime("RGM_TAUX_SECURITE"), regime("RGM_TAUX_ACCIDENT"), regime("RGM_CODE_EXPLOITATION")})
           End Sub)
    End Sub

    ''' <summary>
    ''' With all three regimes selected, CNS and R1 are refused, each with its own message, and R2
    ''' alone is deleted.
    ''' </summary>
    <Fact>
    Public Sub SupprimerLaSelectionEpargneLaCNSEtLesRegimesAvecDesLignes()
        OuvrirUnDossier()
        For Each regime As String In {"R1", "R2"}
            ' @1 is bound twice, so each regime gets its ID as its title.
            Sql(Base, "INSERT INTO _002_REGIMES (RGM_DOSSIER, RGM_ID_REGIME, RGM_ID_INTITULE, RGM_TAUX_SECURITE, RGM_TAUX_ACCIDENT, RGM_CODE_EXPLOITATION) VALUES (@0, @1, @1, 1, 1, '')", "D01", regime)
        Next
        ' Its DET_ANNEXE value R1 ties this detail line to regime R1, which the refusal message
        ' then reports as still holding data.
        Sql(Base, "INSERT INTO _003_DETAILS_ANNEXES (DET_DOSSIER, DET_EXERCICE, DET_ANNEXE, DET_TRIMESTRE, DET_NUM_ORDRE) VALUES (@0, @1, @2, @3, @4)", "D01", "2024", "R1", "T1", "000001")
        Ui(Sub() Principal.mnuInGestionDesRégimesDePaie.PerformClick())
        Ui(Sub()
               Regimes.SélectionnerToutToolStripMenuItem.PerformClick()
               Assert.Equal(3, Regimes.dtgvListeChoix.SelectedRows.Count)
               Regimes.cntxtGSupprimer.PerformClick()
               ' The messages are sorted before the comparison, so the check does not depend on
               ' the order in which rows are visited.
               Assert.Equal({"Cet élément : CNS n'est pas supprimable", "Cet élément : R1 - n'est pas supprimable. Il contient encore des données.", "Vous êtes sur le point de supprimer toute la sélection. Voulez-vous continuer?"}, Messages.OrderBy(Function(m) m))
               Assert.Equal({"CNS", "R1"}, Regimes.dtgvListeChoix.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
               ' Two rows stay in the table: CNS and R1.
               Assert.Equal(2, ConnexionBDD.DTS(Base, "_002_REGIMES").Tables(0).Rows.Count)
           End Sub)
    End Sub
End Class
