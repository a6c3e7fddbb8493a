Imports ObteRio

Public Class FenetrePrincipaleTests
    Inherits TestFenetres

    <Fact>
    Public Sub LeDemarragePlaceLaBaseEtMontreLaLicence()
        ' The database location expected under the roaming application data folder.
        Dim attendu As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "ObteRio", "ObteRio.db")
        ' Deleted first, so the check after Show proves that startup put the file there.
        If IO.File.Exists(attendu) Then IO.File.Delete(attendu)
        ' A new install: no database recorded, no settings saved yet.
        For Each reglages As String In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories)
            IO.File.Delete(reglages)
        Next
        Ui(Sub()
               ' Reload after deleting user.config makes the in-memory settings fall back to their
               ' defaults.
               ObteRio.My.Settings.Reload()
               ' An update address on loopback port 1, where this test starts no server.
               ObteRio.My.Settings("UrlServeurMAJ") = "http://127.0.0.1:1/"
               ' Records an empty path, so Show starts as if no database had been chosen.
               Clefs_Registres.ENREGISTRER_PATH_REGISTRE("")
               Principal.Show()
               Assert.True(IO.File.Exists(attendu))
               ' attendu is built by Path.Combine, so the stored path has its backslashes turned
               ' to slashes before the comparison.
               Assert.Equal(attendu, Clefs_Registres.PATH_MDB_SELON_REGISTRE().Replace("\", "/"))
               ' Without a licence the label reads Démo, yet the Fichier menu and the horizontal
               ' bar stay enabled.
               Assert.Equal("Démo", Principal.lblVersionActuelle.Text)
               Assert.True(Principal.mnuFichier.Enabled And Principal.ToolStripHor.Enabled)
               ' The settings saved on leaving are those of the next start, the licence type included.
               ObteRio.My.Settings.Save()
               ObteRio.My.Settings.Reload()
               ' lblEMPType holds CRYPTAGE.MD55 applied to PR, not the two letters themselves.
               Assert.Equal(CRYPTAGE.MD55("PR"), ObteRio.My.Settings.lblEMPType)
           End Sub)
    End Sub

    <Fact>
    Public Sub OuvrirUnDossier()
        UnDossier("2023", "2024")
        Ouvrir()
        Ui(Sub()
               Assert.Equal("ObteRio - D01 - SOCIETE UN - 2024", Principal.Text)
               Assert.True(Principal.mnuTraitements.Enabled And Principal.mnuRestitutions.Enabled And Principal.mnuFiFermer.Enabled And Principal.ToolStripVert.Enabled)
               Assert.Equal({"2023", "2024"}, {Principal.menuFeExercice01.Text, Principal.menuFeExercice02.Text})
               ' Only as many exercise entries are available as the dossier has exercises, so the
               ' third stays hidden.
               Assert.True(Principal.menuFeExercice02.Checked And Principal.menuFeExercice02.Available And Not Principal.menuFeExercice03.Available)
               Assert.Empty(Principal.MdiChildren)
               ' After opening, D01 has a CNS regime titled Paie normale.
               Assert.Equal("Paie normale", ConnexionBDD.DTS(Base, "_002_REGIMES", "RGM_DOSSIER", "=", "D01", "RGM_ID_REGIME", "=", "CNS").Tables(0).Rows(0)("RGM_ID_INTITULE"))
           End Sub)
    End Sub

    ''' <summary>
    ''' Takes the base back to an older layout, then checks that opening restores the dropped tables
    ''' and columns, marks version 2_900 as done and gives CNS the exploitation code 0000.
    ''' </summary>
    <Fact>
    Public Sub OuvrirUneAncienneBase()
        For Each table As String In {"_002_REGIMES", "_004_TRIMESTRES", "_VERSIONS"}
            ' Table and column names can't be bound as parameters in DDL, so they are concatenated
            ' into the statement.
            Sql(Base, "DROP TABLE " & table)
        Next
        For Each colonne As String In {"STE_MF_IDENT", "STE_MF_CLEF", "STE_MF_TVA", "STE_MF_CAT", "STE_MF_ETAB"}
            Sql(Base, "ALTER TABLE _001_SOCIETES DROP COLUMN " & colonne)
        Next
        UnDossier("2024")
        Ouvrir()
        Ui(Sub()
               ' The rebuilt _004_TRIMESTRES exists but holds no rows.
               Assert.Equal(0, ConnexionBDD.DTS(Base, "_004_TRIMESTRES").Tables(0).Rows.Count)
               Assert.True(ConnexionBDD.DTS(Base, "_001_SOCIETES").Tables(0).Columns.Contains("STE_MF_ETAB"))
               Assert.True(ConnexionBDD.DTS(Base, "_VERSIONS", "VERSION", "=", "2_900").Tables(0).Rows(0)("VALIDEE"))
               Assert.Equal("0000", ConnexionBDD.DTS(Base, "_002_REGIMES", "RGM_ID_REGIME", "=", "CNS").Tables(0).Rows(0)("RGM_CODE_EXPLOITATION"))
           End Sub)
    End Sub

    ''' <summary>
    ''' A stopped upgrade leaves no _VERSIONS row, and the next open, once the table has its key,
    ''' runs the upgrade to the end.
    ''' </summary>
    <Fact>
    Public Sub UneMiseANiveauEchoueeEstRepriseALOuvertureSuivante()
        ' An old regime table without its key: its regimes can't be updated.
        Sql(Base, "DROP TABLE _VERSIONS")
        Sql(Base, "DROP TABLE _002_REGIMES")
        ' The table also lacks RGM_CODE_EXPLOITATION, which the upgrade has to add and fill.
        Sql(Base, "CREATE TABLE _002_REGIMES (RGM_DOSSIER TEXT, RGM_ID_REGIME TEXT, RGM_ID_INTITULE TEXT, RGM_TAUX_SECURITE DOUBLE, RGM_TAUX_ACCIDENT DOUBLE, RGM_NON_SUPPRIMABLE BOOLEAN NOT NULL DEFAULT 0, RGM_NON_MODIFIABLE BOOLEAN NOT NULL DEFAULT 0)")
        Sql(Base, "INSERT INTO _002_REGIMES (RGM_DOSSIER, RGM_ID_REGIME) VALUES ('D01', 'CNS')")
        UnDossier("2024")
        Ouvrir()
        ' Zero rows: no version is marked done when the upgrade stops.
        Ui(Sub() Assert.Equal(0, ConnexionBDD.DTS(Base, "_VERSIONS").Tables(0).Rows.Count))
        ' The unique index on RGM_DOSSIER and RGM_ID_REGIME is the only change before the second
        ' open.
        Sql(Base, "CREATE UNIQUE INDEX CLEF__002_REGIMES ON _002_REGIMES (RGM_DOSSIER, RGM_ID_REGIME)")
        Ouvrir()
        Ui(Sub()
               Assert.True(ConnexionBDD.DTS(Base, "_VERSIONS", "VERSION", "=", "2_900").Tables(0).Rows(0)("VALIDEE"))
               ' The CNS row inserted by hand now carries 0000, so the second open got through the
               ' regime step.
               Assert.Equal("0000", ConnexionBDD.DTS(Base, "_002_REGIMES", "RGM_ID_REGIME", "=", "CNS").Tables(0).Rows(0)("RGM_CODE_EXPLOITATION"))
           End Sub)
    End Sub

    ''' <summary>
    ''' An annex window is open before Fermer, so the test checks that closing the dossier closes it
    ''' too, resets the title and empties lblCodeDossier.
    ''' </summary>
    <Fact>
    Public Sub FermerLeDossierFermeSesFenetresEtSesMenus()
        UnDossier("2024")
        Ouvrir()
        Ui(Sub() Principal.mnuTrAnnexe1.PerformClick())
        Ui(Sub()
               Principal.mnuFiFermer.PerformClick()
               Assert.Empty(Principal.MdiChildren)
               Assert.Equal("ObteRio", Principal.Text)
               ' False on an Or of five properties means that each of them is disabled.
               Assert.False(Principal.mnuTraitements.Enabled Or Principal.mnuInitialisations.Enabled Or Principal.ToolStripVert.Enabled Or Principal.mnuFiFermer.Enabled Or Principal.mnuFiAProposDossier.Enabled)
               Assert.Equal("", ObteRio.My.Settings.lblCodeDossier)
           End Sub)
    End Sub

    <Fact>
    Public Sub ChangerDExerciceFermeLesFenetres()
        UnDossier("2023", "2024")
        Ouvrir()
        Ui(Sub()
               Principal.mnuInGestionDesRégimesDePaie.PerformClick()
               Principal.menuFeExercice01.PerformClick()
               Assert.Equal("2023", ObteRio.My.Settings.lblExercice_En_Cours)
               Assert.Equal("ObteRio - D01 - SOCIETE UN - 2023", Principal.Text)
               Assert.True(Principal.menuFeExercice01.Checked And Not Principal.menuFeExercice02.Checked)
               Assert.Empty(Principal.MdiChildren)
           End Sub)
    End Sub

    ''' <summary>
    ''' A wrong serial is refused with one message and leaves the demo state as it was.
    ''' </summary>
    <Fact>
    Public Sub LeReferencementRefuseUnMauvaisNumero()
        Ui(Sub()
               Principal.Show()
               Principal.btnValider.PerformClick()
               Dim fenetre As frmRéférencement = ObteRio.My.MyProject.Forms.frmRéférencement
               ' The licence number is CNS followed by the absolute value of the disk ID read for
               ' "/", so an ID of -123 would show as CNS123.
               Assert.Equal("CNS" & Math.Abs(NumSerieDisqueDur.RecupIdHdd("/")), fenetre.lblNuméroLicence.Text)
               fenetre.cmbTypeRéférencement.SelectedIndex = 0
               ' Five boxes of AAAAA make a serial the check has to reject.
               For Each boite As TextBox In {fenetre.txtCode1, fenetre.txtCode2, fenetre.txtCode3, fenetre.txtCode4, fenetre.txtCode5}
                   boite.Text = "AAAAA"
               Next
               fenetre.btnValider.PerformClick()
               Assert.Equal({"Veuillez vérifier votre Serial Number."}, Messages)
               ' lblEMPType still holds the PR value.
               Assert.Equal(CRYPTAGE.MD55("PR"), ObteRio.My.Settings.lblEMPType)
               Assert.Equal("Démo", Principal.lblVersionActuelle.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub UneAutreVersionSurLeServeurEstAnnoncee()
        For Each version As String In {"2.9.0.0", "3.0.0.0"}
            ' Each pass gets its own server, which Using disposes once the check is done.
            Using serveur As New ServeurLocal(New Dictionary(Of String, Byte()) From {{"RALRENIA_Version.txt", Text.Encoding.UTF8.GetBytes(version)}})
                Ui(Sub()
                       ObteRio.My.Settings("UrlServeurMAJ") = serveur.Adresse
                       Principal.Show()
                       Assert.Equal(version <> "2.9.0.0", ObteRio.My.MyProject.Forms.frmNotificationMAJ.Visible)
                       ' Disposing the default main window lets the next pass's Show build a fresh
                       ' one, which checks the version again.
                       Principal.Dispose()
                   End Sub)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Opens two children and checks each layout command by comparing their positions, then closes
    ''' them all and hides the three bars and the side panel.
    ''' </summary>
    <Fact>
    Public Sub LesFenetresSeDisposentEtLesBarresSeMasquent()
        Ui(Sub()
               Principal.Show()
               Principal.mnuFiOuvrir.PerformClick()
               ' The layout checks below index two children in MdiChildren.
               Principal.btnValider.PerformClick()
           End Sub)
        Ui(Sub()
               Dim enfants As Form() = Principal.MdiChildren
               Principal.mnuFeCascade.PerformClick()
               ' Cascade moves the second child right and down, vertical tiling sets them side by
               ' side on one top edge, and horizontal tiling stacks them on one left edge.
               Assert.True(enfants(1).Left > enfants(0).Left And enfants(1).Top > enfants(0).Top)
               Principal.mnuFeMosaiqueVerticale.PerformClick()
               Assert.True(enfants(0).Top = enfants(1).Top And enfants(0).Left <> enfants(1).Left)
               Principal.mnuFeMosaiqueHorizontale.PerformClick()
               Assert.True(enfants(0).Left = enfants(1).Left And enfants(0).Top <> enfants(1).Top)
               Principal.mnuFeFermerTout.PerformClick()
               Assert.Empty(Principal.MdiChildren)
               ' Each item toggles a bar that starts visible, so a single click hides it.
               For Each choix As ToolStripMenuItem In {Principal.mnuAFBarreOutils, Principal.mnuAfBarreEtat, Principal.mnuAfBarRaccoucis}
                   choix.PerformClick()
               Next
               Assert.False(Principal.ToolStripHor.Visible Or Principal.StatusStrip.Visible Or Principal.ToolStripVert.Visible)
               Principal.btnAfficherMasquer.PerformClick()
               ' Masquer collapses the panel to height 0, and the button then offers Afficher.
               Assert.Equal(0, Principal.TableLayoutPanel2.Height)
               Assert.Equal("Afficher", Principal.btnAfficherMasquer.Text)
           End Sub)
    End Sub
End Class
