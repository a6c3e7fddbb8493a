''' <summary>
''' The seven windows of issue 4, each worked through its controls. The main window's menus are
''' not wired yet, so each window is opened as its menu would open it.
''' </summary>
Public Class FormulairesTests
    Inherits TestFenetres

    <Fact>
    Public Sub UnExerciceSAjouteEtUnDoublonEstRefuse()
        Ui(Sub()
               Dim societes As DataTable = ObteRio.ConnexionBDD.DTS(Base, "_001_SOCIETES").Tables(0)
               Dim societe As DataRow = societes.NewRow()
               societe("STE_ID") = "D01"
               ObteRio.ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(societe, Nothing, societes, Base, "_001_SOCIETES")
               ObteRio.My.Settings.lblCodeDossier = "D01"
               Principal.Show()
               Dim f As ObteRio.frmExercices = ObteRio.My.MyProject.Forms.frmExercices
               f.Show()
               For Each annee As String In {"2024", "2024"}
                   f.txtExercice.Text = annee
                   f.btnValider.PerformClick()
               Next
               Assert.Equal(1, f.dtgvExercices.Rows.Count)
               Assert.Equal("2024", ObteRio.ConnexionBDD.DTS(Base, "_002_EXERCICES", "EXE_DOSSIER", "=", "D01").Tables(0).Rows.Cast(Of DataRow).Single()("EXE_EXERCICE"))
           End Sub)
        Assert.Equal({"L'exercice 2024 existe déjà pour ce dossier."}, Messages)
    End Sub

    <Fact>
    Public Sub UnCheminSEnregistreEtUnFichierAbsentEstRefuse()
        Dim autre As String = NouvelleBase()
        Ui(Sub()
               Principal.Show()
               Dim f As ObteRio.frmCheminAcces = ObteRio.My.MyProject.Forms.frmCheminAcces
               f.Show()
               Assert.Equal(Base, f.txtChemin.Text)
               f.txtChemin.Text = autre & ".absent"
               f.btnValider.PerformClick()
               Assert.Equal(Base, ObteRio.My.Settings.lblPathMDB)
               f.txtChemin.Text = autre
               f.btnValider.PerformClick()
               Assert.Equal(autre, ObteRio.My.Settings.lblPathMDB)
               Assert.Equal(autre, ObteRio.Clefs_Registres.PATH_MDB_SELON_REGISTRE())
           End Sub)
        Assert.StartsWith("Le fichier " & autre & ".absent n'existe pas.", Messages(0))
        Assert.Equal(2, Messages.Count)
    End Sub

    <Fact>
    Public Sub UneSauvegardeCopieLaBaseSousUnNomDate()
        Dim dossier As String = IO.Path.GetDirectoryName(NouvelleBase())
        Ui(Sub()
               Principal.Show()
               Dim f As ObteRio.frmSauvegarde = ObteRio.My.MyProject.Forms.frmSauvegarde
               f.Show()
               ' What the folder dialog fills in.
               f.txtDossier.Text = dossier
               f.btnValider.PerformClick()
           End Sub)
        Dim copie As String = IO.Directory.GetFiles(dossier, "ObteRio_*").Single()
        Assert.Matches("ObteRio_\d{4}-\d\d-\d\d_\d\d-\d\d-\d\d\.db$", copie)
        Assert.Equal(IO.File.ReadAllBytes(Base), IO.File.ReadAllBytes(copie))
        Assert.EndsWith(copie, Messages.Single())
    End Sub

    <Fact>
    Public Sub LeJournalDImportSAffiche()
        Dim journal As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "ObteRio", "JI.txt")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(journal))
        IO.File.WriteAllText(journal, "DEBUT DE L'IMPORTATION")
        Ui(Sub()
               Principal.Show()
               Dim f As ObteRio.frmJournalImport = ObteRio.My.MyProject.Forms.frmJournalImport
               f.Show()
               Assert.Equal("DEBUT DE L'IMPORTATION", f.txtJournal.Text)
               Assert.True(f.txtJournal.ReadOnly)
           End Sub)
    End Sub

    <Fact>
    Public Sub LeFormatDesDonnéesEstListé()
        Ui(Sub()
               Principal.Show()
               Dim f As ObteRio.frmTypeDonnéesAImporter = ObteRio.My.MyProject.Forms.frmTypeDonnéesAImporter
               f.ANNEXE = "T3"
               f.Show()
               Assert.Contains("trimestre 3", f.lblTitre.Text)
               Assert.Equal({"Num. RALRENIA Oui", "Nom & Prénom Oui", "C.I.N Oui", "Brut Mois 1 Oui", "Brut Mois 2 Oui", "Brut Mois 3 Oui", "Brut Total Oui", "Num. Interne Non"},
                            f.dtgvFormat.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))
               Assert.Contains("1234,567", CStr(f.dtgvFormat.Rows(6).Cells(2).Value))
           End Sub)
    End Sub

    ' Here no program opens a downloaded .exe, so the start fails: the failure is reported and
    ' the program goes on.
    <Fact>
    Public Sub LaMiseAJourSeTelechargeDepuisLeServeur()
        Using ServeurMAJ("ObteRio_Setup.exe", "nouvelle version")
            Ui(Sub()
                   Principal.Show()
                   ObteRio.My.MyProject.Forms.frmLancerMAJ.Show()
               End Sub)
            Attendre(Function() Messages.Count > 0)
        End Using
        Assert.Equal("nouvelle version", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath(), "ObteRio_Setup.exe")))
        Assert.StartsWith("Impossible de lancer l'installation de la mise à jour", Messages.Single())
        Ui(Sub() Assert.True(Principal.Visible))
    End Sub

    <Fact>
    Public Sub UnInstallateurSeTelechargeDepuisLeServeur()
        Using ServeurMAJ("TeamViewer.exe", "installateur")
            Ui(Sub()
                   Principal.Show()
                   Dim f As ObteRio.frmCrystal = ObteRio.My.MyProject.Forms.frmCrystal
                   f.UTILITAIRE = "TEAMVIEWER"
                   f.Show()
                   Assert.Equal("Installer TeamViewer", f.Text)
                   f.btnValider.PerformClick()
               End Sub)
        End Using
        Assert.Equal("installateur", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath(), "TeamViewer.exe")))
        Assert.StartsWith("Impossible de lancer l'installation de TeamViewer", Messages.Single())
    End Sub
End Class
