''' <summary>
''' The exercise, database path, backup, import journal, import format, update and installer windows,
''' each opened from the main window and worked through its controls.
''' </summary>
Public Class FormulairesTests
    Inherits TestFenetres

    ''' <summary>
    ''' Saves 2024 after refusing an empty year and a duplicate, then closes the window and expects
    ''' 2024 as the current exercise with Traitements enabled.
    ''' </summary>
    <Fact>
    Public Sub UnExerciceSAjouteEtDevientLExerciceCourant()
        UnDossier()
        Ouvrir()
        Ui(Sub()
               ' A dossier without exercise opens Gestion des Exercices.
               Dim f As ObteRio.frmExercices = ObteRio.My.MyProject.Forms.frmExercices
               ' Traitements stays disabled while the dossier has no exercise.
               Assert.False(Principal.mnuTraitements.Enabled)
               ' Three clicks: the empty year and the second 2024 are refused, so one grid row
               ' remains.
               For Each annee As String In {"", "2024", "2024"}
                   f.txtExercice.Text = annee
                   f.btnValider.PerformClick()
               Next
               Assert.Equal(1, f.dtgvExercices.Rows.Count)
           End Sub)
        ' Two messages for three clicks, because the first, valid 2024 adds none.
        Assert.Equal({"Veuillez saisir l'exercice : une année sur quatre chiffres.", "L'exercice 2024 existe déjà pour ce dossier."}, Messages)
        ' Closing the window loads the new exercise in Fenêtres, without opening the dossier again.
        Ui(Sub() ObteRio.My.MyProject.Forms.frmExercices.btnAnnuler.PerformClick())
        Ui(Sub()
               Assert.Empty(Principal.MdiChildren)
               ' The first exercise entry is filled, available and checked, which is what enables
               ' Traitements.
               Assert.True(Principal.menuFeExercice01.Checked And Principal.menuFeExercice01.Available And Principal.mnuTraitements.Enabled)
               Assert.Equal("2024", Principal.menuFeExercice01.Text)
               Assert.Equal("2024", ObteRio.My.Settings.lblExercice_En_Cours)
           End Sub)
    End Sub

    ''' <summary>
    ''' A missing file is refused with a message and the current path is kept; an existing file is
    ''' saved both in lblPathMDB and where PATH_MDB_SELON_REGISTRE reads.
    ''' </summary>
    <Fact>
    Public Sub UnCheminSEnregistreEtUnFichierAbsentEstRefuse()
        Dim autre As String = NouvelleBase()
        Ui(Sub()
               Principal.Show()
               Principal.mnuFiCheminDeLaBaseDeDonnées.PerformClick()
               Dim f As ObteRio.frmCheminAcces = ObteRio.My.MyProject.Forms.frmCheminAcces
               Assert.Equal(Base, f.txtChemin.Text)
               ' Appending .absent names a file that does not exist.
               f.txtChemin.Text = autre & ".absent"
               f.btnValider.PerformClick()
               Assert.Equal(Base, ObteRio.My.Settings.lblPathMDB)
               f.txtChemin.Text = autre
               f.btnValider.PerformClick()
               Assert.Equal(autre, ObteRio.My.Settings.lblPathMDB)
               Assert.Equal(autre, ObteRio.Clefs_Registres.PATH_MDB_SELON_REGISTRE())
           End Sub)
        ' Messages(0) is the refusal; the count of two leaves one more message for the accepted
        ' path, whose text is not checked.
        Assert.StartsWith("Le fichier " & autre & ".absent n'existe pas.", Messages(0))
        Assert.Equal(2, Messages.Count)
    End Sub

    <Fact>
    Public Sub UneSauvegardeCopieLaBaseSousUnNomDate()
        Dim dossier As String = IO.Path.GetDirectoryName(NouvelleBase())
        Ui(Sub()
               Principal.Show()
               Principal.mnuFiUtilaireDeSauvegarde.PerformClick()
               Dim f As ObteRio.frmSauvegarde = ObteRio.My.MyProject.Forms.frmSauvegarde
               ' What the folder dialog fills in.
               f.txtDossier.Text = dossier
               f.btnValider.PerformClick()
           End Sub)
        ' Single() needs exactly one ObteRio_* file in the new base's folder, so the backup must
        ' be the only one there.
        Dim copie As String = IO.Directory.GetFiles(dossier, "ObteRio_*").Single()
        ' The name carries the date and time as digit groups of 4-2-2 and 2-2-2, separated by an
        ' underscore.
        Assert.Matches("ObteRio_\d{4}-\d\d-\d\d_\d\d-\d\d-\d\d\.db$", copie)
        ' The copy equals Base byte for byte; the new base only supplies the destination folder.
        Assert.Equal(IO.File.ReadAllBytes(Base), IO.File.ReadAllBytes(copie))
        ' The one message ends with the copy's full path.
        Assert.EndsWith(copie, Messages.Single())
    End Sub

    <Fact>
    Public Sub QuitterSansSauvegarderFermeLeProgramme()
        Ui(Sub()
               Principal.Show()
               Principal.mnuFiQuitter.PerformClick()
           End Sub)
        Ui(Sub()
               ObteRio.My.MyProject.Forms.frmSauvegarde.btnAnnuler.PerformClick()
               Assert.False(Principal.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub LeJournalDImportSAffiche()
        Dim journal As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "ObteRio", "JI.txt")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(journal))
        IO.File.WriteAllText(journal, "DEBUT DE L'IMPORTATION")
        Ui(Sub()
               Principal.Show()
               Principal.mnuEdJournal.PerformClick()
               Dim f As ObteRio.frmJournalImport = ObteRio.My.MyProject.Forms.frmJournalImport
               Assert.Equal("DEBUT DE L'IMPORTATION", f.txtJournal.Text)
               Assert.True(f.txtJournal.ReadOnly)
           End Sub)
    End Sub

    <Fact>
    Public Sub LeFormatDesDonnéesEstListé()
        UnDossier("2024")
        Ouvrir()
        Ui(Sub() Principal.mnuTrAnnexe3.PerformClick())
        Ui(Sub() ObteRio.My.MyProject.Forms.frmSaisieTrimestre.btnImportDonnées.PerformClick())
        Ui(Sub()
               ObteRio.My.MyProject.Forms.frmImportExcel.btnFormatDonnées.PerformClick()
               Dim f As ObteRio.frmTypeDonnéesAImporter = ObteRio.My.MyProject.Forms.frmTypeDonnéesAImporter
               Assert.Contains("trimestre 3", f.lblTitre.Text)
               ' Columns 0 and 1 give each field and Oui or Non; Num. Interne alone has Non.
               Assert.Equal({"Num. RALRENIA Oui", "Nom & Prénom Oui", "C.I.N Oui", "Brut Mois 1 Oui", "Brut Mois 2 Oui", "Brut Mois 3 Oui", "Brut Total Oui", "Num. Interne Non"},
                            f.dtgvFormat.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))
               ' Row 6 is Brut Total, and its third column contains 1234,567.
               Assert.Contains("1234,567", CStr(f.dtgvFormat.Rows(6).Cells(2).Value))
           End Sub)
    End Sub

    ' Here no program opens a downloaded .exe, so the start fails: the failure is reported and
    ' the program goes on.
    <Fact>
    Public Sub LaMiseAJourSeTelechargeDepuisLeServeur()
        Using serveur As New ServeurLocal(New Dictionary(Of String, Byte()) From {
                {"RALRENIA_Version.txt", Text.Encoding.UTF8.GetBytes("3.0.0.0")},
                {"ObteRio_Setup.exe", Text.Encoding.UTF8.GetBytes("nouvelle version")}})
            Ui(Sub()
                   ObteRio.My.Settings("UrlServeurMAJ") = serveur.Adresse
                   Principal.Show()
               End Sub)
            Ui(Sub() ObteRio.My.MyProject.Forms.frmNotificationMAJ.btnValider.PerformClick())
            ' The failure message comes after the click has returned, so the test waits for it
            ' before the server is disposed.
            Attendre(Function() Messages.Count > 0)
        End Using
        Assert.Equal("nouvelle version", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath(), "ObteRio_Setup.exe")))
        Assert.StartsWith("Impossible de lancer l'installation de la mise à jour", Messages.Single())
        ' The main window stays visible after the failed start.
        Ui(Sub() Assert.True(Principal.Visible))
    End Sub

    <Fact>
    Public Sub UnInstallateurSeTelechargeDepuisLeServeur()
        Using serveur As New ServeurLocal(New Dictionary(Of String, Byte()) From {{"TeamViewer.exe", Text.Encoding.UTF8.GetBytes("installateur")}})
            Ui(Sub()
                   ObteRio.My.Settings("UrlServeurMAJ") = serveur.Adresse
                   Principal.Show()
                   Principal.InstallerTeamviewerToolStripMenuItem.PerformClick()
                   Dim f As ObteRio.frmCrystal = ObteRio.My.MyProject.Forms.frmCrystal
                   Assert.Equal("Installer TeamViewer", f.Text)
                   f.btnValider.PerformClick()
               End Sub)
        End Using
        Assert.Equal("installateur", IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetTempPath(), "TeamViewer.exe")))
        Assert.StartsWith("Impossible de lancer l'installation de TeamViewer", Messages.Single())
    End Sub
End Class
