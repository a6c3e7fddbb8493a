' Runs the main MDI window and the path to an open dossier. At load it places the database and the
' import template in the user's application data folder and shows the licence type. Opening a
' dossier prepares the database, checks the licence's dossier limit, and builds a choice dialog
' over the company table at run time. A double-click in that dialog stores the chosen code and
' name in My.Settings, turns the dossier menus on and calls CHARGER_EXERCICES_DOSSIER, which fills
' up to ten Fenêtres exercise items and sets the current exercise. The title bar is rebuilt from
' these settings. Checking or unchecking exercise item 9 or 10 closes every child window.
Imports ObteRio.ConnexionBDD
Imports ObteRio.DiversRépétitifs
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start-up: the product keys of the machine copied to the user, the database found or placed,
    ''' the version and licence shown, then the Fichier menu and the toolbar enabled.
    ''' </summary>
    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failure of the copy does not stop the start.
        Try
            ' The copy runs only when REGISTRE_VERIFIER_SI_LOCAL_CONTIENT_LES_CLEFS returns True.
            If REGISTRE_VERIFIER_SI_LOCAL_CONTIENT_LES_CLEFS() Then REGISTRE_TRANSFERER_UNE_COPIE_DES_REGISTRES_AU_CURRENT_USER()
        Catch ex As Exception
        End Try

        ' The user's application data folder, where the program keeps its files.
        Dim DOSSIER As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Quanelor Consult\ObteRio"
        ' The database path comes from PATH_MDB_SELON_REGISTRE and is held in
        ' My.Settings.lblPathMDB, which every later DTS call in this window uses.
        My.Settings.lblPathMDB = PATH_MDB_SELON_REGISTRE()
        ' An empty path is taken as a first start. Any other value is used as it stands, without
        ' checking that the file exists.
        If My.Settings.lblPathMDB = "" Then
            ' First start: the empty database that ships beside the program goes there.
            My.Computer.FileSystem.CreateDirectory(DOSSIER)
            ' The same helper copies the template below. According to the comment there, it keeps
            ' a file that is already at the destination.
            PLACER_BDD_DANS_EMPLACEMENT_DEFAUT(My.Application.Info.DirectoryPath & "\ObteRio.db", DOSSIER & "\ObteRio.db")
            My.Settings.lblPathMDB = DOSSIER & "\ObteRio.db"
            ' The new path is recorded with ENREGISTRER_PATH_REGISTRE once the database has been
            ' placed.
            ENREGISTRER_PATH_REGISTRE(My.Settings.lblPathMDB)
        End If
        ' The import's spreadsheet template that ships beside the program goes to the Templates
        ' folder, where the import window's Excel button opens it; one already there is kept.
        Dim MODELES As String = DOSSIER & "\Templates"
        ' CreateDirectory does nothing when the folder already exists, so this step runs at every
        ' start.
        My.Computer.FileSystem.CreateDirectory(MODELES)
        PLACER_BDD_DANS_EMPLACEMENT_DEFAUT(My.Application.Info.DirectoryPath & "\Modèle de saisie RALRENIA.xlt", MODELES & "\Modèle de saisie RALRENIA.xlt")

        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        ' lblEMPType is compared with the MD55 value of each licence name. A value that matches
        ' none of the four cases leaves lblVersionActuelle as the designer set it.
        Select Case My.Settings.lblEMPType
            Case MD55("PR")
                lblVersionActuelle.Text = "Démo"
            Case MD55("PME")
                lblVersionActuelle.Text = "PME Gold"
            Case MD55("GROUP")
                lblVersionActuelle.Text = "GROUP Gold"
            Case MD55("PRO")
                lblVersionActuelle.Text = "PRO Gold"
        End Select

        ' The Fichier menu and the toolbar are enabled only once the paths and the licence label
        ' are set.
        mnuFichier.Enabled = True
        ToolStripHor.Enabled = True

        ' The update check is the last step of the start-up.
        DETECTER_SI_NOUVELLE_MISE_AJOUR_EXISTE()
    End Sub

    ''' <summary>
    ''' Cascade, the two tilings and ArrangeIcons only rearrange the open child windows; none is
    ''' closed.
    ''' </summary>
    Private Sub mnuFeCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeCascade.Click
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
    End Sub

    ''' <summary>
    ''' Copier and Coller go to the import window when it is the active one.
    ''' </summary>
    Private Sub mnuEdCopier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdCopier.Click
        Try
            ' The command acts only when ACTIVE_FORM is the active MDI child. If that form is not
            ' a frmImportExcel, CType throws InvalidCastException, and its message is shown by the
            ' Catch.
            If ACTIVE_FORM IsNot Nothing AndAlso ACTIVE_FORM Is Me.ActiveMdiChild Then CType(ACTIVE_FORM, frmImportExcel).COPYY()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The same cast as Copier applies here, but without a Try, so an exception reaches the caller.
    ''' </summary>
    Private Sub mnuEdColler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdColler.Click
        ' The window's own Coller button pastes, reports a failure and sets its Annuler caption.
        If ACTIVE_FORM IsNot Nothing AndAlso ACTIVE_FORM Is Me.ActiveMdiChild Then CType(ACTIVE_FORM, frmImportExcel).btnColler.PerformClick()
    End Sub

    Private Sub mnuFeMosaiqueVerticale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeMosaiqueVerticale.Click

        Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)

    End Sub

    Private Sub mnuFeMosaiqueHorizontale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeMosaiqueHorizontale.Click
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)

    End Sub

    ''' <summary>
    ''' MdiChildren returns an array, so closing windows while looping over it does not disturb the
    ''' loop.
    ''' </summary>
    Private Sub mnuFeFermerTout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeFermerTout.Click
        Dim [oF] As Form
        For Each [oF] In Me.MdiChildren
            [oF].Close()
        Next

    End Sub

    Private Sub mnuFeRéorganiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeRéorganiser.Click
        Me.LayoutMdi(System.Windows.Forms.MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' Each bar's visibility follows the Checked state its menu item has when the click is handled.
    ''' </summary>
    Private Sub mnuAFBarreOutils_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAFBarreOutils.Click
        Me.ToolStripHor.Visible = mnuAFBarreOutils.Checked
    End Sub

    Private Sub mnuAfBarreEtat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAfBarreEtat.Click
        Me.StatusStrip.Visible = mnuAfBarreEtat.Checked
    End Sub

    Private Sub mnuAfBarRaccoucis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAfBarRaccoucis.Click
        Me.ToolStripVert.Visible = mnuAfBarRaccoucis.Checked
    End Sub
    ''' <summary>
    ''' Ouvrir in the menu and the folder button on the toolbar share this handler. It closes every
    ''' child window before anything is read, so no window keeps working on the previous dossier.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiOuvrir.Click, tlstrpBtnOUvrirDossier.Click
        Dim [oF] As Form
        For Each [oF] In Me.MdiChildren
            [oF].Close()
        Next

        ' The recap table is checked and created before SUIVI_VERSIONS_MAJ_BDD, because the
        ' existing comment below needs those tables to exist.
        TESTER_SI_TABLE_RECAP_TRIMESTRE_EXISTE()
        CREER_TABLE_RECAP_TRIMESTRE_ET_SES_COLONNES()

        ' The database version table is brought up to date once the tables it changes exist, and
        ' before any company table is read.
        SUIVI_VERSIONS_MAJ_BDD(My.Settings.lblPathMDB, "_VERSIONS")
        Dim OK_POUR_OUVERTURE As Boolean
        Dim W02_NbMAxRow As Integer
        Dim W02_Rows01 As DataRow
        Dim W02_Tables01 As DataTable
        Dim DTS00 As DataSet
        MATABLE = "_001_SOCIETES"
        ' DTS returns a DataSet holding the table named by MATABLE. MATABLE is set again before
        ' the grid is filled.
        DTS00 = DTS(My.Settings.lblPathMDB, MATABLE)
        W02_Tables01 = DTS00.Tables(MATABLE)
        Dim W00_IntNbLignesSocietes As Integer
        W00_IntNbLignesSocietes = W02_Tables01.Rows.Count
        Dim W01_IntTestSiLimiteClientAtENNE As Integer
        ' The loop covers at most the first three company rows. For example, 5 rows give Min(4, 2)
        ' = 2, so rows 0 to 2 are read; 1 row gives row 0 only; an empty table gives -1, and the
        ' loop does not run.
        W01_IntTestSiLimiteClientAtENNE = Math.Min((W00_IntNbLignesSocietes - 1), 2)
        OK_POUR_OUVERTURE = True


        ' For each row read, the loop takes the row's STE_MAT_MATRICULE and the registry value
        ' DosMat1, DosMat2 or DosMat3 under HKEY_CURRENT_USER\SOFTWARE\ObteRio. A PRO licence
        ' leaves at once.
        For W02_NbMAxRow = 0 To W01_IntTestSiLimiteClientAtENNE
            'SI LA LICENCE EST DE TYPE PROFESSIONAL
            If My.Settings.lblEMPType = MD55("PRO") Then
                Exit For
            End If

            W02_Rows01 = W02_Tables01.Rows(W02_NbMAxRow)
            Dim W03_StrStrDossierCourant As String
            Dim W04_StrCléDeRegistre As String
            Dim W05_StrCléOuverte As String
            Dim W06_StrValeurLue As String
            W03_StrStrDossierCourant = W02_Rows01.Item("STE_MAT_MATRICULE")
            W05_StrCléOuverte = "DosMat" & CStr(W02_NbMAxRow + 1)
            W04_StrCléDeRegistre = "HKEY_CURRENT_USER\SOFTWARE"
            W04_StrCléDeRegistre = W04_StrCléDeRegistre + "\ObteRio"
            ' GetValue returns Nothing when the key or the value does not exist, so a missing
            ' entry does not throw here.
            W06_StrValeurLue = My.Computer.Registry.GetValue(W04_StrCléDeRegistre & "\", W05_StrCléOuverte, Nothing)
        Next W02_NbMAxRow


        ' When the flag is False, End stops the whole process right after the message, without
        ' closing the forms.
        If OK_POUR_OUVERTURE = False Then
            MsgBox("La sécurité de cette application a été violée. Ceci peut engendrer des dysfonctionnements dans votre environnement Windows.")
            End
        End If

        ' The maximum number of dossiers depends on the licence: PR and PME allow 1, GROUP allows
        ' 3 and PRO allows 10000. An unmatched licence leaves the Integer at 0, so any company row
        ' then goes over the limit.
        Dim W02_IntNbMaxDeDossiersAOuvrir As Integer
        Select Case My.Settings.lblEMPType
            Case MD55("PR")
                W02_IntNbMaxDeDossiersAOuvrir = 1
            Case MD55("PME")
                W02_IntNbMaxDeDossiersAOuvrir = 1
            Case MD55("GROUP")
                W02_IntNbMaxDeDossiersAOuvrir = 3
            Case MD55("PRO")
                W02_IntNbMaxDeDossiersAOuvrir = 10000
        End Select

        ' The whole table is counted, not just the rows read above. For example, a GROUP licence
        ' with 4 companies gives 4 > 3, so the message appears and End stops the program.
        If W00_IntNbLignesSocietes > W02_IntNbMaxDeDossiersAOuvrir Then
            MsgBox("Erreur : La Base de données contient plus de dossiers que ce que votre licence permette.")
            End
        End If

        ' The choice dialog, its grid and its button are new objects each time Ouvrir runs. The
        ' fields that hold them are what QuitterLIsteChoix and Sélectionner_Ligne_Grille use.
        frmListeChoixBénéficiaires = New Form
        dtgvBénéficiaires = New DataGridView
        btnListeAnnuler = New Button
        frmListeChoixBénéficiaires.Controls.Add(dtgvBénéficiaires)
        frmListeChoixBénéficiaires.Controls.Add(btnListeAnnuler)
        frmListeChoixBénéficiaires.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        frmListeChoixBénéficiaires.Icon = Me.Icon
        frmListeChoixBénéficiaires.Text = "Choix Dossier ..."
        ' As an MDI child, the dialog shows inside the main window and is closed by the Fermer
        ' tout and exercise-change loops like any other child.
        frmListeChoixBénéficiaires.MdiParent = Me
        frmListeChoixBénéficiaires.Show()

        ' With CancelButton set, Escape presses btnListeAnnuler, and its Click handler closes the
        ' dialog.
        frmListeChoixBénéficiaires.CancelButton = btnListeAnnuler
        ' A double-click on any cell, including a header cell, chooses the current row as the
        ' dossier.
        AddHandler dtgvBénéficiaires.CellDoubleClick, AddressOf Me.Sélectionner_Ligne_Grille
        AddHandler btnListeAnnuler.Click, AddressOf Me.QuitterLIsteChoix
        With dtgvBénéficiaires
            .RowsDefaultCellStyle.BackColor = Color.White
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Cornsilk
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToOrderColumns = False
        End With
        dtgvBénéficiaires.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        MATABLE = "_001_SOCIETES"
        ' The grid gets its own fresh read of _001_SOCIETES through DTS02 rather than reusing
        ' DTS00.
        DTS02 = DTS(My.Settings.lblPathMDB, MATABLE)
        With dtgvBénéficiaires
            .AutoGenerateColumns = True
            .DataSource = DTS02
            .DataMember = MATABLE
        End With
        ' Mono's DataGridView makes no column for a Byte() field, where .NET makes an image column:
        ' without it, the columns after the logo move back one.
        If Not dtgvBénéficiaires.Columns.Contains("STE_LOGO") Then
            ' The column is inserted at index 7 so that the header, width and visibility settings
            ' below, which go by position, still fall on the same fields.
            dtgvBénéficiaires.Columns.Insert(7, New DataGridViewImageColumn With {.Name = "STE_LOGO", .DataPropertyName = "STE_LOGO"})
            ' Nor does its image cell paint a dossier without logo (.NET shows it empty).
            AddHandler dtgvBénéficiaires.CellFormatting, Sub(s, ev) If ev.ColumnIndex = 7 AndAlso IsDBNull(ev.Value) Then ev.Value = New Bitmap(1, 1)
        End If
        dtgvBénéficiaires.RowHeadersVisible = False
        dtgvBénéficiaires.AllowUserToAddRows = False
        dtgvBénéficiaires.AllowUserToDeleteRows = False
        dtgvBénéficiaires.AllowUserToResizeRows = False
        dtgvBénéficiaires.ReadOnly = True
        ' Columns are set by position, so the company table must keep its field order and have at
        ' least thirteen columns. Otherwise Columns(12) throws ArgumentOutOfRangeException.
        dtgvBénéficiaires.Columns(0).HeaderText = "Code Dossier"
        dtgvBénéficiaires.Columns(1).HeaderText = "Raison Sociale"
        dtgvBénéficiaires.Columns(2).HeaderText = "Matricule RALRENIA"
        dtgvBénéficiaires.Columns(3).HeaderText = "Clef RALRENIA"
        dtgvBénéficiaires.Columns(4).HeaderText = "Cde Expl."
        dtgvBénéficiaires.Columns(5).HeaderText = "Activité"
        dtgvBénéficiaires.Columns(6).HeaderText = "Adresse"
        dtgvBénéficiaires.Columns(7).HeaderText = "Logo"
        Dim i As Integer
        ' Rows are 40 high so the stretched logo in column 7 can be seen. The height is set once,
        ' for the rows loaded now.
        For i = 0 To dtgvBénéficiaires.Rows.Count - 1
            dtgvBénéficiaires.Rows(i).Height = 40
        Next i
        Dim oCol As DataGridViewImageColumn = dtgvBénéficiaires.Columns(7)
        oCol.ImageLayout = DataGridViewImageCellLayout.Stretch
        dtgvBénéficiaires.Columns(0).Width = 50
        dtgvBénéficiaires.Columns(1).Width = 250
        dtgvBénéficiaires.Columns(2).Width = 150
        dtgvBénéficiaires.Columns(3).Width = 40
        dtgvBénéficiaires.Columns(4).Width = 80
        dtgvBénéficiaires.Columns(7).Width = 80
        dtgvBénéficiaires.Columns(5).Visible = False
        dtgvBénéficiaires.Columns(6).Visible = False
        dtgvBénéficiaires.Columns(8).Visible = False
        dtgvBénéficiaires.Columns(9).Visible = False
        dtgvBénéficiaires.Columns(10).Visible = False
        dtgvBénéficiaires.Columns(11).Visible = False
        dtgvBénéficiaires.Columns(12).Visible = False
        dtgvBénéficiaires.Location = New Point(5, 5)
        ' The grid's width is the sum of its visible columns. With exactly thirteen columns, that
        ' is 50 + 250 + 150 + 40 + 80 (columns 0 to 4) + 80 (logo) = 650.
        dtgvBénéficiaires.Width = 0
        Dim w01_i As Integer
        For w01_i = 0 To dtgvBénéficiaires.ColumnCount - 1
            If dtgvBénéficiaires.Columns(w01_i).Visible = True Then
                dtgvBénéficiaires.Width += dtgvBénéficiaires.Columns(w01_i).Width
            End If
        Next w01_i
        dtgvBénéficiaires.Height = 250
        ' The grid's top is at 5 and its height is 250, so Bottom is 255 and the button sits at Y
        ' = 295.
        btnListeAnnuler.Location = New Point(40, dtgvBénéficiaires.Bottom + 40)
        ' The dialog grows to fit the grid and the button placed below it.
        frmListeChoixBénéficiaires.AutoSize = True

    End Sub
    ''' <summary>
    ''' Closes the choice dialog without choosing a dossier, so the dossier menus stay as they were.
    ''' </summary>
    Private Sub QuitterLIsteChoix(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmListeChoixBénéficiaires.Close()

    End Sub
    Private Sub Sélectionner_Ligne_Grille(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim Indx As Integer
        ' The row comes from CurrentRow, which the grid's full-row selection keeps on the clicked
        ' row.
        Indx = dtgvBénéficiaires.CurrentRow.Index
        ' Columns 0 and 1 hold the code and the name of the dossier, as labelled in OpenFile. Both
        ' are saved in My.Settings for the title and the exercise query.
        My.Settings.lblCodeDossier = dtgvBénéficiaires(0, Indx).Value
        My.Settings.lblRaisonDossier = dtgvBénéficiaires(1, Indx).Value

        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier


        ' The dossier commands are enabled before the exercises load. CHARGER_EXERCICES_DOSSIER
        ' then decides on its own whether Traitements and Restitutions are enabled.
        ToolStripVert.Enabled = True
        mnuInitialisations.Enabled = True
        mnuFiFermer.Enabled = True
        mnuFiAProposDossier.Enabled = True

        frmListeChoixBénéficiaires.Close()

        ' The order matters: this call sets mnuTraitements.Enabled, and the next line reads it to
        ' decide whether the exercises window opens.
        CHARGER_EXERCICES_DOSSIER()
        ' With no exercise for this company, the exercises window opens, so one can be created.
        If Not mnuTraitements.Enabled Then frmExercices.Show()

        AJOUTER_LIGNE_CNS_AUX_REGIMES()

        'FIN DE LA GESTION DES EXERCICES

    End Sub

    ''' <summary>
    ''' Loads the open dossier's exercises into Fenêtres, the last one checked and current, and
    ''' turns Traitements and Restitutions on when there is at least one. Opening a dossier and
    ''' closing the exercises window after an exercise was added call it.
    ''' </summary>
    Friend Sub CHARGER_EXERCICES_DOSSIER()
        'Toutes les créations de menu retour écran exercice doivent être cachées avant que l'exercice du dossier cliqué soit chargé

        menuFeExercice01.Visible = False
        ' All ten items are hidden first, so no item left over from a previous dossier stays
        ' visible when the new one has fewer exercises.
        menuFeExercice02.Visible = False
        menuFeExercice03.Visible = False
        menuFeExercice04.Visible = False
        menuFeExercice05.Visible = False
        menuFeExercice06.Visible = False
        menuFeExercice07.Visible = False
        menuFeExercice08.Visible = False
        menuFeExercice09.Visible = False
        menuFeExercice10.Visible = False


        ' Both menus are enabled here and turned off again in the Else branch when the query
        ' returns no row.
        mnuTraitements.Enabled = True
        mnuRestitutions.Enabled = True

        Dim DTS14 As DataSet
        Dim t14 As DataTable
        ' Only the exercises whose EXE_DOSSIER equals the open dossier's code are read.
        DTS14 = DTS(My.Settings.lblPathMDB, "_002_EXERCICES", "EXE_DOSSIER", "=", My.Settings.lblCodeDossier)
        t14 = DTS14.Tables("_002_EXERCICES")
        If t14.Rows.Count > 0 Then
            Dim w03_Intndx As Integer
            ' Each row i shows item i+1, unchecks the previous item and checks its own, so the
            ' last row ends as the checked item and as lblExercice_En_Cours. For example, 3 rows
            ' show items 1 to 3, with item 3 checked. Rows past the tenth match no Case and are
            ' left out.
            For w03_Intndx = 0 To t14.Rows.Count - 1
                mnuFeSéparator.Visible = True
                Select Case w03_Intndx
                    ' The title is rebuilt at each row, so it ends with the exercise of the last
                    ' row.
                    Case 0
                        menuFeExercice01.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice01.Visible = True
                        menuFeExercice01.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 1
                        menuFeExercice02.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice02.Visible = True
                        menuFeExercice01.Checked = False
                        menuFeExercice02.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 2
                        menuFeExercice03.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice03.Visible = True
                        menuFeExercice02.Checked = False
                        menuFeExercice03.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 3
                        menuFeExercice04.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice04.Visible = True
                        menuFeExercice03.Checked = False
                        menuFeExercice04.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 4
                        menuFeExercice05.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice05.Visible = True
                        menuFeExercice04.Checked = False
                        menuFeExercice05.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 5
                        menuFeExercice06.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice06.Visible = True
                        menuFeExercice05.Checked = False
                        menuFeExercice06.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 6
                        menuFeExercice07.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice07.Visible = True
                        menuFeExercice06.Checked = False
                        menuFeExercice07.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 7
                        menuFeExercice08.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice08.Visible = True
                        menuFeExercice07.Checked = False
                        menuFeExercice08.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 8
                        menuFeExercice09.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice09.Visible = True
                        ' Changing Checked on item 09 or 10 fires its CheckedChanged handler, so
                        ' loading nine or more exercises closes every child window.
                        menuFeExercice08.Checked = False
                        menuFeExercice09.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                    Case 9
                        menuFeExercice10.Text = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        menuFeExercice10.Visible = True
                        menuFeExercice09.Checked = False
                        menuFeExercice10.Checked = True
                        My.Settings.lblExercice_En_Cours = t14.Rows(w03_Intndx).Item("EXE_EXERCICE")
                        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

                End Select
            Next w03_Intndx
        Else
            ' With no exercise for this company, Traitements and Restitutions are turned off.
            mnuTraitements.Enabled = False
            mnuRestitutions.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' The same frmAPropos window serves New dossier and About dossier. FORM_CREA_MODIF is set
    ''' before Show: "CREA" here and "MODIF" in mnuFiAProposDossier_Click.
    ''' </summary>
    Private Sub mnuFiNouveauDossier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiNouveauDossier.Click, tlstrpBtnNouveauDossier.Click
        frmAPropos.FORM_CREA_MODIF = "CREA"
        frmAPropos.Show()
    End Sub
    Private Sub mnuFiFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiFermer.Click
        ' The code and name are cleared so the title goes back to the bare application title.
        My.Settings.lblCodeDossier = ""
        My.Settings.lblRaisonDossier = ""
        Me.Text = My.Application.Info.Title.Trim()
        ' The child windows are closed first: closing a quarter's entry window enables Traitements
        ' again, and the menus are then turned off.
        Dim [oF] As Form
        For Each [oF] In Me.MdiChildren
            [oF].Close()
        Next
        ' The vertical toolbar and the dossier menus return to the state they had before a dossier
        ' was chosen. The Fichier menu stays enabled, so another dossier can be opened.
        ToolStripVert.Enabled = False
        mnuInitialisations.Enabled = False
        mnuTraitements.Enabled = False
        mnuRestitutions.Enabled = False
        mnuFiFermer.Enabled = False
        mnuFiAProposDossier.Enabled = False
    End Sub

    ''' <summary>
    ''' Each quarter's menu item and toolbar button call the same OUVRIR_TRIMESTRE_n procedure, so
    ''' both open that quarter's window in the same way.
    ''' </summary>
    Private Sub mnuTrAnnexe2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrAnnexe2.Click
        OUVRIR_TRIMESTRE_2()
    End Sub

    Private Sub tlstrpSaAnnexe2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpSaTrimestre2.Click
        OUVRIR_TRIMESTRE_2()
    End Sub

    Private Sub mnuFiQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiQuitter.Click
        ' Quitter does not close the window directly. It shows frmSauvegarde with TERMINER set to
        ' True before Show.
        frmSauvegarde.TERMINER = True
        frmSauvegarde.Show()
    End Sub

    Private Sub tlstrpSaAnnexe3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpSaTrimestre3.Click
        OUVRIR_TRIMESTRE_3()
    End Sub

    Private Sub tlstrpSaAnnexe4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpSaTrimestre4.Click
        OUVRIR_TRIMESTRE_4()
    End Sub

    Private Sub mnuTrAnnexe3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrAnnexe3.Click
        OUVRIR_TRIMESTRE_3()
    End Sub

    Private Sub mnuTrAnnexe4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrAnnexe4.Click
        OUVRIR_TRIMESTRE_4()
    End Sub

    Private Sub tlstrpSaAnnexe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlstrpSaTrimestre1.Click
        OUVRIR_TRIMESTRE_1()
    End Sub

    Private Sub mnuTrAnnexe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrAnnexe1.Click
        OUVRIR_TRIMESTRE_1()
    End Sub


    Private Sub mnuEdJournal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdJournal.Click
        frmJournalImport.Show()
    End Sub

    Private Sub mnuFiAProposDossier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiAProposDossier.Click
        frmAPropos.FORM_CREA_MODIF = "MODIF"
        frmAPropos.Show()
    End Sub


    Private Sub mnuInGestionDesExercices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInGestionDesExercices.Click
        frmExercices.Show()

    End Sub

    ''' <summary>
    ''' This runs on both checking and unchecking, so moving to or away from exercise 10 closes
    ''' every child window.
    ''' </summary>
    Private Sub menuFeExercice10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFeExercice10.CheckedChanged
        'Fermer toutes les fonctions ouvertes

        Dim [oF] As Form
        For Each [oF] In Me.MdiChildren
            [oF].Close()
        Next
    End Sub


    Private Sub menuFeExercice10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice10.Click
        ' A click on an item that is not yet checked makes it the current exercise. A click on the
        ' checked item keeps lblExercice_En_Cours and only rebuilds the title.
        If menuFeExercice10.Checked = False Then
            ' Setting Checked fires the CheckedChanged handler, which closes every child window
            ' before the title is updated.
            menuFeExercice10.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice10.Text
        End If
        Me.Text = My.Application.Info.Title.Trim() & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        ' The other nine items are unchecked, so only item 10 stays checked. Unchecking item 09
        ' fires its own handler, which closes the child windows again.
        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice01.Checked = False

    End Sub

    ''' <summary>
    ''' Like item 10, any change of Checked on item 09, whether from a click or from
    ''' CHARGER_EXERCICES_DOSSIER, closes every child window.
    ''' </summary>
    Private Sub menuFeExercice09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice09.CheckedChanged

        Dim [oF] As Form
        For Each [oF] In Me.MdiChildren
            [oF].Close()
        Next

    End Sub

End Class
