<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.mnuFichier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiNouveauDossier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiAProposDossier = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiOuvrir = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiFermer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiUtilisateurs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiDroitsDaccès = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiImprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiAperçu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiPrintSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiCheminDeLaBaseDeDonnées = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFiUtilaireDeSauvegarde = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.InstallerTeamviewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InstallerCrystalReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InstallerAnydeskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFiQuitter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdition = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdAnnuler = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdRétablir = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEdCouper = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdCopier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdColler = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEdSelectionnerTout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEdJournal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAffichage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAFBarreOutils = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAfBarreEtat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAfBarRaccoucis = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInitialisations = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInGestionDesExercices = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInGestionDesRégimesDePaie = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTraitements = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrAnnexe1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrAnnexe2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrAnnexe3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrAnnexe4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRestitutions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReAnnexe1Recap = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe2Recap = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe3Recap = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReAnnexe4Recap = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFenêtre = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeCascade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeMosaiqueVerticale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeMosaiqueHorizontale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeFermerTout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeRéorganiser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeSéparator = New System.Windows.Forms.ToolStripSeparator
        Me.menuFeExercice01 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice02 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice03 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice04 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice05 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice06 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice07 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice08 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice09 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFeExercice10 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpAboutQuanelor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpAboutRèglement = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripHor = New System.Windows.Forms.ToolStrip
        Me.tlstrpBtnConnecté = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnDéConnecté = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnOUvrirDossier = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnNouveauDossier = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnUsers = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAccès = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnEnregistrer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstrpBtnImprimer = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAperçu = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstrpBtnAide = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstrpBtnAtteindrePremier = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAtteindrePrécédent = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAtteindreSuivant = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAtteindreDernier = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnAjouter = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnSupprimer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tlstrpBtnTriCroissant = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnTriDécroissant = New System.Windows.Forms.ToolStripButton
        Me.tlstrpBtnFiltre = New System.Windows.Forms.ToolStripButton
        Me.tlstrpLblChampsTriFiltre = New System.Windows.Forms.ToolStripLabel
        Me.tlstrpCmbChampsdeTriFiltre = New System.Windows.Forms.ToolStripComboBox
        Me.tlstrpLblEntre = New System.Windows.Forms.ToolStripLabel
        Me.tlstrpTxtValeurFiltreMin = New System.Windows.Forms.ToolStripTextBox
        Me.tlstrpLblEt = New System.Windows.Forms.ToolStripLabel
        Me.tlstrpTxtValeurFiltreMax = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripVert = New System.Windows.Forms.ToolStrip
        Me.tlstrpSaisie = New System.Windows.Forms.ToolStripButton
        Me.tlstrpSaTrimestre1 = New System.Windows.Forms.ToolStripButton
        Me.tlstrpSaTrimestre2 = New System.Windows.Forms.ToolStripButton
        Me.tlstrpSaTrimestre3 = New System.Windows.Forms.ToolStripButton
        Me.tlstrpSaTrimestre4 = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnValider = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LinkLabMail = New System.Windows.Forms.LinkLabel
        Me.LinkLabSite = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.lblVersionActuelle = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnAfficherMasquer = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.picTwitter = New System.Windows.Forms.PictureBox
        Me.picFacebook = New System.Windows.Forms.PictureBox
        Me.picLikedIn = New System.Windows.Forms.PictureBox
        Me.picYoutube = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.MenuStrip.SuspendLayout()
        Me.ToolStripHor.SuspendLayout()
        Me.ToolStripVert.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.picTwitter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFacebook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLikedIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picYoutube, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        'MenuStrip
        Me.MenuStrip.BackColor = System.Drawing.Color.LightSteelBlue
        Me.MenuStrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFichier, Me.mnuEdition, Me.mnuAffichage, Me.mnuInitialisations, Me.mnuTraitements, Me.mnuRestitutions, Me.mnuFenêtre, Me.mnuHelp})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.mnuFenêtre
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(954, 32)
        Me.MenuStrip.TabIndex = 8
        Me.MenuStrip.Text = "MenuStrip"
        'mnuFichier
        Me.mnuFichier.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFiNouveauDossier, Me.mnuFiAProposDossier, Me.ToolStripSeparator11, Me.mnuFiOuvrir, Me.mnuFiFermer, Me.ToolStripSeparator3, Me.mnuFiUtilisateurs, Me.mnuFiDroitsDaccès, Me.ToolStripSeparator4, Me.mnuFiImprimer, Me.mnuFiAperçu, Me.mnuFiPrintSetup, Me.ToolStripSeparator19, Me.mnuFiCheminDeLaBaseDeDonnées, Me.mnuFiUtilaireDeSauvegarde, Me.ToolStripSeparator12, Me.InstallerTeamviewerToolStripMenuItem, Me.InstallerCrystalReportsToolStripMenuItem, Me.InstallerAnydeskToolStripMenuItem, Me.ToolStripSeparator13, Me.mnuFiQuitter})
        Me.mnuFichier.Enabled = False
        Me.mnuFichier.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuFichier.Name = "mnuFichier"
        Me.mnuFichier.Size = New System.Drawing.Size(87, 28)
        Me.mnuFichier.Text = "&Fichier"
        'mnuFiNouveauDossier
        Me.mnuFiNouveauDossier.Image = CType(resources.GetObject("mnuFiNouveauDossier.Image"), System.Drawing.Image)
        Me.mnuFiNouveauDossier.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFiNouveauDossier.Name = "mnuFiNouveauDossier"
        Me.mnuFiNouveauDossier.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuFiNouveauDossier.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiNouveauDossier.Text = "&Nouvelle Société"
        'mnuFiAProposDossier
        Me.mnuFiAProposDossier.Enabled = False
        Me.mnuFiAProposDossier.Name = "mnuFiAProposDossier"
        Me.mnuFiAProposDossier.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiAProposDossier.Text = "&A propos de votre Société"
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(370, 6)
        'mnuFiOuvrir
        Me.mnuFiOuvrir.Image = CType(resources.GetObject("mnuFiOuvrir.Image"), System.Drawing.Image)
        Me.mnuFiOuvrir.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFiOuvrir.Name = "mnuFiOuvrir"
        Me.mnuFiOuvrir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFiOuvrir.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiOuvrir.Text = "&Ouvrir"
        'mnuFiFermer
        Me.mnuFiFermer.Enabled = False
        Me.mnuFiFermer.Name = "mnuFiFermer"
        Me.mnuFiFermer.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiFermer.Text = "&Fermer"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(370, 6)
        Me.ToolStripSeparator3.Visible = False
        'mnuFiUtilisateurs
        Me.mnuFiUtilisateurs.Image = CType(resources.GetObject("mnuFiUtilisateurs.Image"), System.Drawing.Image)
        Me.mnuFiUtilisateurs.Name = "mnuFiUtilisateurs"
        Me.mnuFiUtilisateurs.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiUtilisateurs.Text = "&Utilisateurs"
        Me.mnuFiUtilisateurs.Visible = False
        'mnuFiDroitsDaccès
        Me.mnuFiDroitsDaccès.Image = CType(resources.GetObject("mnuFiDroitsDaccès.Image"), System.Drawing.Image)
        Me.mnuFiDroitsDaccès.Name = "mnuFiDroitsDaccès"
        Me.mnuFiDroitsDaccès.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiDroitsDaccès.Text = "&Droits d'accès"
        Me.mnuFiDroitsDaccès.Visible = False
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(370, 6)
        Me.ToolStripSeparator4.Visible = False
        'mnuFiImprimer
        Me.mnuFiImprimer.Image = CType(resources.GetObject("mnuFiImprimer.Image"), System.Drawing.Image)
        Me.mnuFiImprimer.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFiImprimer.Name = "mnuFiImprimer"
        Me.mnuFiImprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuFiImprimer.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiImprimer.Text = "&Imprimer"
        Me.mnuFiImprimer.Visible = False
        'mnuFiAperçu
        Me.mnuFiAperçu.Image = CType(resources.GetObject("mnuFiAperçu.Image"), System.Drawing.Image)
        Me.mnuFiAperçu.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFiAperçu.Name = "mnuFiAperçu"
        Me.mnuFiAperçu.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiAperçu.Text = "Aperçu a&vant impression"
        Me.mnuFiAperçu.Visible = False
        'mnuFiPrintSetup
        Me.mnuFiPrintSetup.Name = "mnuFiPrintSetup"
        Me.mnuFiPrintSetup.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiPrintSetup.Text = "Configuration de l'impression"
        Me.mnuFiPrintSetup.Visible = False
        'ToolStripSeparator19
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(370, 6)
        'mnuFiCheminDeLaBaseDeDonnées
        Me.mnuFiCheminDeLaBaseDeDonnées.Name = "mnuFiCheminDeLaBaseDeDonnées"
        Me.mnuFiCheminDeLaBaseDeDonnées.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiCheminDeLaBaseDeDonnées.Text = "&Chemin de la base de données"
        'mnuFiUtilaireDeSauvegarde
        Me.mnuFiUtilaireDeSauvegarde.Name = "mnuFiUtilaireDeSauvegarde"
        Me.mnuFiUtilaireDeSauvegarde.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiUtilaireDeSauvegarde.Text = "Utilitaire de &Sauvegarde"
        'ToolStripSeparator12
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(370, 6)
        'InstallerTeamviewerToolStripMenuItem
        Me.InstallerTeamviewerToolStripMenuItem.Name = "InstallerTeamviewerToolStripMenuItem"
        Me.InstallerTeamviewerToolStripMenuItem.Size = New System.Drawing.Size(373, 28)
        Me.InstallerTeamviewerToolStripMenuItem.Text = "Installer &Teamviewer"
        'InstallerCrystalReportsToolStripMenuItem
        Me.InstallerCrystalReportsToolStripMenuItem.Name = "InstallerCrystalReportsToolStripMenuItem"
        Me.InstallerCrystalReportsToolStripMenuItem.Size = New System.Drawing.Size(373, 28)
        Me.InstallerCrystalReportsToolStripMenuItem.Text = "Installer &Crystal Reports"
        'InstallerAnydeskToolStripMenuItem
        Me.InstallerAnydeskToolStripMenuItem.Name = "InstallerAnydeskToolStripMenuItem"
        Me.InstallerAnydeskToolStripMenuItem.Size = New System.Drawing.Size(373, 28)
        Me.InstallerAnydeskToolStripMenuItem.Text = "Installer &Anydesk"
        'ToolStripSeparator13
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(370, 6)
        'mnuFiQuitter
        Me.mnuFiQuitter.Name = "mnuFiQuitter"
        Me.mnuFiQuitter.Size = New System.Drawing.Size(373, 28)
        Me.mnuFiQuitter.Text = "&Quitter"
        'mnuEdition
        Me.mnuEdition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdAnnuler, Me.mnuEdRétablir, Me.ToolStripSeparator6, Me.mnuEdCouper, Me.mnuEdCopier, Me.mnuEdColler, Me.ToolStripSeparator7, Me.mnuEdSelectionnerTout, Me.ToolStripSeparator17, Me.mnuEdJournal})
        Me.mnuEdition.Name = "mnuEdition"
        Me.mnuEdition.Size = New System.Drawing.Size(87, 28)
        Me.mnuEdition.Text = "&Edition"
        'mnuEdAnnuler
        Me.mnuEdAnnuler.Image = CType(resources.GetObject("mnuEdAnnuler.Image"), System.Drawing.Image)
        Me.mnuEdAnnuler.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdAnnuler.Name = "mnuEdAnnuler"
        Me.mnuEdAnnuler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuEdAnnuler.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdAnnuler.Text = "&Annuler"
        'mnuEdRétablir
        Me.mnuEdRétablir.Image = CType(resources.GetObject("mnuEdRétablir.Image"), System.Drawing.Image)
        Me.mnuEdRétablir.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdRétablir.Name = "mnuEdRétablir"
        Me.mnuEdRétablir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnuEdRétablir.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdRétablir.Text = "&Rétablir"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(302, 6)
        'mnuEdCouper
        Me.mnuEdCouper.Image = CType(resources.GetObject("mnuEdCouper.Image"), System.Drawing.Image)
        Me.mnuEdCouper.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdCouper.Name = "mnuEdCouper"
        Me.mnuEdCouper.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuEdCouper.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdCouper.Text = "Co&uper"
        'mnuEdCopier
        Me.mnuEdCopier.Image = CType(resources.GetObject("mnuEdCopier.Image"), System.Drawing.Image)
        Me.mnuEdCopier.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdCopier.Name = "mnuEdCopier"
        Me.mnuEdCopier.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuEdCopier.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdCopier.Text = "&Copier"
        'mnuEdColler
        Me.mnuEdColler.Image = CType(resources.GetObject("mnuEdColler.Image"), System.Drawing.Image)
        Me.mnuEdColler.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEdColler.Name = "mnuEdColler"
        Me.mnuEdColler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuEdColler.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdColler.Text = "&Coller"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(302, 6)
        'mnuEdSelectionnerTout
        Me.mnuEdSelectionnerTout.Name = "mnuEdSelectionnerTout"
        Me.mnuEdSelectionnerTout.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuEdSelectionnerTout.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdSelectionnerTout.Text = "Sélectionner &tout"
        'ToolStripSeparator17
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(302, 6)
        'mnuEdJournal
        Me.mnuEdJournal.Name = "mnuEdJournal"
        Me.mnuEdJournal.Size = New System.Drawing.Size(305, 28)
        Me.mnuEdJournal.Text = "&Journal d'import"
        'mnuAffichage
        Me.mnuAffichage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAFBarreOutils, Me.mnuAfBarreEtat, Me.mnuAfBarRaccoucis, Me.ToolStripMenuItem1})
        Me.mnuAffichage.Name = "mnuAffichage"
        Me.mnuAffichage.Size = New System.Drawing.Size(109, 28)
        Me.mnuAffichage.Text = "&Affichage"
        'mnuAFBarreOutils
        Me.mnuAFBarreOutils.Checked = True
        Me.mnuAFBarreOutils.CheckOnClick = True
        Me.mnuAFBarreOutils.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAFBarreOutils.Name = "mnuAFBarreOutils"
        Me.mnuAFBarreOutils.Size = New System.Drawing.Size(275, 28)
        Me.mnuAFBarreOutils.Text = "Barre d'&outils"
        'mnuAfBarreEtat
        Me.mnuAfBarreEtat.Checked = True
        Me.mnuAfBarreEtat.CheckOnClick = True
        Me.mnuAfBarreEtat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAfBarreEtat.Name = "mnuAfBarreEtat"
        Me.mnuAfBarreEtat.Size = New System.Drawing.Size(275, 28)
        Me.mnuAfBarreEtat.Text = "&Barre d'état"
        'mnuAfBarRaccoucis
        Me.mnuAfBarRaccoucis.Checked = True
        Me.mnuAfBarRaccoucis.CheckOnClick = True
        Me.mnuAfBarRaccoucis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAfBarRaccoucis.Name = "mnuAfBarRaccoucis"
        Me.mnuAfBarRaccoucis.Size = New System.Drawing.Size(275, 28)
        Me.mnuAfBarRaccoucis.Text = "Barre des &raccourcis"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.CheckOnClick = True
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(275, 28)
        Me.ToolStripMenuItem1.Text = "Carré Suivez nous ..."
        Me.ToolStripMenuItem1.Visible = False
        'mnuInitialisations
        Me.mnuInitialisations.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInGestionDesExercices, Me.mnuInGestionDesRégimesDePaie})
        Me.mnuInitialisations.Enabled = False
        Me.mnuInitialisations.Name = "mnuInitialisations"
        Me.mnuInitialisations.Size = New System.Drawing.Size(140, 28)
        Me.mnuInitialisations.Text = "&Initialisations"
        'mnuInGestionDesExercices
        Me.mnuInGestionDesExercices.Name = "mnuInGestionDesExercices"
        Me.mnuInGestionDesExercices.Size = New System.Drawing.Size(356, 28)
        Me.mnuInGestionDesExercices.Text = "Gestion des &Exercices"
        'mnuInGestionDesRégimesDePaie
        Me.mnuInGestionDesRégimesDePaie.Name = "mnuInGestionDesRégimesDePaie"
        Me.mnuInGestionDesRégimesDePaie.Size = New System.Drawing.Size(356, 28)
        Me.mnuInGestionDesRégimesDePaie.Text = "Gestion des &Régimes de Paie"
        'mnuTraitements
        Me.mnuTraitements.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTrAnnexe1, Me.mnuTrAnnexe2, Me.mnuTrAnnexe3, Me.mnuTrAnnexe4})
        Me.mnuTraitements.Enabled = False
        Me.mnuTraitements.Name = "mnuTraitements"
        Me.mnuTraitements.Size = New System.Drawing.Size(131, 28)
        Me.mnuTraitements.Text = "&Traitements"
        'mnuTrAnnexe1
        Me.mnuTrAnnexe1.Name = "mnuTrAnnexe1"
        Me.mnuTrAnnexe1.Size = New System.Drawing.Size(247, 28)
        Me.mnuTrAnnexe1.Text = "Saisie Trimestre &1"
        'mnuTrAnnexe2
        Me.mnuTrAnnexe2.Name = "mnuTrAnnexe2"
        Me.mnuTrAnnexe2.Size = New System.Drawing.Size(247, 28)
        Me.mnuTrAnnexe2.Text = "Saisie Trimestre &2"
        'mnuTrAnnexe3
        Me.mnuTrAnnexe3.Name = "mnuTrAnnexe3"
        Me.mnuTrAnnexe3.Size = New System.Drawing.Size(247, 28)
        Me.mnuTrAnnexe3.Text = "Saisie Trimestre &3"
        'mnuTrAnnexe4
        Me.mnuTrAnnexe4.Name = "mnuTrAnnexe4"
        Me.mnuTrAnnexe4.Size = New System.Drawing.Size(247, 28)
        Me.mnuTrAnnexe4.Text = "Saisie Trimestre &4"
        'mnuRestitutions
        Me.mnuRestitutions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReAnnexe1, Me.mnuReAnnexe2, Me.mnuReAnnexe3, Me.mnuReAnnexe4, Me.ToolStripSeparator5, Me.mnuReAnnexe1Recap, Me.mnuReAnnexe2Recap, Me.mnuReAnnexe3Recap, Me.mnuReAnnexe4Recap})
        Me.mnuRestitutions.Enabled = False
        Me.mnuRestitutions.Name = "mnuRestitutions"
        Me.mnuRestitutions.Size = New System.Drawing.Size(129, 28)
        Me.mnuRestitutions.Text = "&Restitutions"
        'mnuReAnnexe1
        Me.mnuReAnnexe1.Name = "mnuReAnnexe1"
        Me.mnuReAnnexe1.Size = New System.Drawing.Size(257, 28)
        Me.mnuReAnnexe1.Text = "Détails Trimestre &1"
        'mnuReAnnexe2
        Me.mnuReAnnexe2.Name = "mnuReAnnexe2"
        Me.mnuReAnnexe2.Size = New System.Drawing.Size(257, 28)
        Me.mnuReAnnexe2.Text = "Détails Trimestre &2"
        'mnuReAnnexe3
        Me.mnuReAnnexe3.Name = "mnuReAnnexe3"
        Me.mnuReAnnexe3.Size = New System.Drawing.Size(257, 28)
        Me.mnuReAnnexe3.Text = "Détails Trimestre &3"
        'mnuReAnnexe4
        Me.mnuReAnnexe4.Name = "mnuReAnnexe4"
        Me.mnuReAnnexe4.Size = New System.Drawing.Size(257, 28)
        Me.mnuReAnnexe4.Text = "Détails Trimestre &4"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(254, 6)
        'mnuReAnnexe1Recap
        Me.mnuReAnnexe1Recap.Name = "mnuReAnnexe1Recap"
        Me.mnuReAnnexe1Recap.Size = New System.Drawing.Size(257, 28)
        Me.mnuReAnnexe1Recap.Text = "Récap. Trimestre &1"
        'mnuReAnnexe2Recap
        Me.mnuReAnnexe2Recap.Name = "mnuReAnnexe2Recap"
        Me.mnuReAnnexe2Recap.Size = New System.Drawing.Size(257, 28)
        Me.mnuReAnnexe2Recap.Text = "Récap. Trimestre &2"
        'mnuReAnnexe3Recap
        Me.mnuReAnnexe3Recap.Name = "mnuReAnnexe3Recap"
        Me.mnuReAnnexe3Recap.Size = New System.Drawing.Size(257, 28)
        Me.mnuReAnnexe3Recap.Text = "Récap. Trimestre &3"
        'mnuReAnnexe4Recap
        Me.mnuReAnnexe4Recap.Name = "mnuReAnnexe4Recap"
        Me.mnuReAnnexe4Recap.Size = New System.Drawing.Size(257, 28)
        Me.mnuReAnnexe4Recap.Text = "Récap. Trimestre &4"
        'mnuFenêtre
        Me.mnuFenêtre.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeCascade, Me.mnuFeMosaiqueVerticale, Me.mnuFeMosaiqueHorizontale, Me.mnuFeFermerTout, Me.mnuFeRéorganiser, Me.mnuFeSéparator, Me.menuFeExercice01, Me.menuFeExercice02, Me.menuFeExercice03, Me.menuFeExercice04, Me.menuFeExercice05, Me.menuFeExercice06, Me.menuFeExercice07, Me.menuFeExercice08, Me.menuFeExercice09, Me.menuFeExercice10})
        Me.mnuFenêtre.Name = "mnuFenêtre"
        Me.mnuFenêtre.Size = New System.Drawing.Size(105, 28)
        Me.mnuFenêtre.Text = "F&enêtres"
        'mnuFeCascade
        Me.mnuFeCascade.Image = CType(resources.GetObject("mnuFeCascade.Image"), System.Drawing.Image)
        Me.mnuFeCascade.Name = "mnuFeCascade"
        Me.mnuFeCascade.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeCascade.Text = "&Cascade"
        'mnuFeMosaiqueVerticale
        Me.mnuFeMosaiqueVerticale.Name = "mnuFeMosaiqueVerticale"
        Me.mnuFeMosaiqueVerticale.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeMosaiqueVerticale.Text = "Mosaïque &verticale"
        'mnuFeMosaiqueHorizontale
        Me.mnuFeMosaiqueHorizontale.Image = CType(resources.GetObject("mnuFeMosaiqueHorizontale.Image"), System.Drawing.Image)
        Me.mnuFeMosaiqueHorizontale.Name = "mnuFeMosaiqueHorizontale"
        Me.mnuFeMosaiqueHorizontale.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeMosaiqueHorizontale.Text = "Mosaïque &horizontale"
        'mnuFeFermerTout
        Me.mnuFeFermerTout.Name = "mnuFeFermerTout"
        Me.mnuFeFermerTout.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeFermerTout.Text = "&Fermer tout"
        'mnuFeRéorganiser
        Me.mnuFeRéorganiser.Name = "mnuFeRéorganiser"
        Me.mnuFeRéorganiser.Size = New System.Drawing.Size(295, 28)
        Me.mnuFeRéorganiser.Text = "&Réorganiser les icônes"
        'mnuFeSéparator
        Me.mnuFeSéparator.Name = "mnuFeSéparator"
        Me.mnuFeSéparator.Size = New System.Drawing.Size(292, 6)
        Me.mnuFeSéparator.Visible = False
        'menuFeExercice01
        Me.menuFeExercice01.Name = "menuFeExercice01"
        Me.menuFeExercice01.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice01.Text = "Barre d'&outils"
        Me.menuFeExercice01.Visible = False
        'menuFeExercice02
        Me.menuFeExercice02.Name = "menuFeExercice02"
        Me.menuFeExercice02.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice02.Text = "Barre d'&outils"
        Me.menuFeExercice02.Visible = False
        'menuFeExercice03
        Me.menuFeExercice03.Name = "menuFeExercice03"
        Me.menuFeExercice03.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice03.Text = "Barre d'&outils"
        Me.menuFeExercice03.Visible = False
        'menuFeExercice04
        Me.menuFeExercice04.Name = "menuFeExercice04"
        Me.menuFeExercice04.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice04.Text = "Barre d'&outils"
        Me.menuFeExercice04.Visible = False
        'menuFeExercice05
        Me.menuFeExercice05.Name = "menuFeExercice05"
        Me.menuFeExercice05.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice05.Text = "Barre d'&outils"
        Me.menuFeExercice05.Visible = False
        'menuFeExercice06
        Me.menuFeExercice06.Name = "menuFeExercice06"
        Me.menuFeExercice06.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice06.Text = "Barre d'&outils"
        Me.menuFeExercice06.Visible = False
        'menuFeExercice07
        Me.menuFeExercice07.Name = "menuFeExercice07"
        Me.menuFeExercice07.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice07.Text = "Barre d'&outils"
        Me.menuFeExercice07.Visible = False
        'menuFeExercice08
        Me.menuFeExercice08.Name = "menuFeExercice08"
        Me.menuFeExercice08.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice08.Text = "Barre d'&outils"
        Me.menuFeExercice08.Visible = False
        'menuFeExercice09
        Me.menuFeExercice09.Name = "menuFeExercice09"
        Me.menuFeExercice09.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice09.Text = "Barre d'&outils"
        Me.menuFeExercice09.Visible = False
        'menuFeExercice10
        Me.menuFeExercice10.Name = "menuFeExercice10"
        Me.menuFeExercice10.Size = New System.Drawing.Size(295, 28)
        Me.menuFeExercice10.Text = "Barre d'&outils"
        Me.menuFeExercice10.Visible = False
        'mnuHelp
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuHelpIndex, Me.ToolStripSeparator8, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(33, 28)
        Me.mnuHelp.Text = "&?"
        'mnuHelpContents
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuHelpContents.Size = New System.Drawing.Size(239, 28)
        Me.mnuHelpContents.Text = "&Contents"
        'mnuHelpIndex
        Me.mnuHelpIndex.Image = CType(resources.GetObject("mnuHelpIndex.Image"), System.Drawing.Image)
        Me.mnuHelpIndex.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuHelpIndex.Name = "mnuHelpIndex"
        Me.mnuHelpIndex.Size = New System.Drawing.Size(239, 28)
        Me.mnuHelpIndex.Text = "&Index"
        'ToolStripSeparator8
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(236, 6)
        'mnuHelpAbout
        Me.mnuHelpAbout.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAboutQuanelor, Me.mnuHelpAboutRèglement})
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(239, 28)
        Me.mnuHelpAbout.Text = "À pr&opos de..."
        Me.mnuHelpAbout.Visible = False
        'mnuHelpAboutQuanelor
        Me.mnuHelpAboutQuanelor.Name = "mnuHelpAboutQuanelor"
        Me.mnuHelpAboutQuanelor.Size = New System.Drawing.Size(258, 28)
        Me.mnuHelpAboutQuanelor.Text = "&Quanelor Consult"
        'mnuHelpAboutRèglement
        Me.mnuHelpAboutRèglement.Name = "mnuHelpAboutRèglement"
        Me.mnuHelpAboutRèglement.Size = New System.Drawing.Size(258, 28)
        Me.mnuHelpAboutRèglement.Text = "Quanelor &Règlements"
        'ToolStripHor
        Me.ToolStripHor.AutoSize = False
        Me.ToolStripHor.BackColor = System.Drawing.Color.Lavender
        Me.ToolStripHor.Enabled = False
        Me.ToolStripHor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripHor.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripHor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlstrpBtnConnecté, Me.tlstrpBtnDéConnecté, Me.tlstrpBtnOUvrirDossier, Me.tlstrpBtnNouveauDossier, Me.tlstrpBtnUsers, Me.tlstrpBtnAccès, Me.tlstrpBtnEnregistrer, Me.ToolStripSeparator1, Me.tlstrpBtnImprimer, Me.tlstrpBtnAperçu, Me.ToolStripSeparator2, Me.tlstrpBtnAide, Me.ToolStripSeparator9, Me.tlstrpBtnAtteindrePremier, Me.tlstrpBtnAtteindrePrécédent, Me.tlstrpBtnAtteindreSuivant, Me.tlstrpBtnAtteindreDernier, Me.tlstrpBtnAjouter, Me.tlstrpBtnSupprimer, Me.ToolStripSeparator10, Me.tlstrpBtnTriCroissant, Me.tlstrpBtnTriDécroissant, Me.tlstrpBtnFiltre, Me.tlstrpLblChampsTriFiltre, Me.tlstrpCmbChampsdeTriFiltre, Me.tlstrpLblEntre, Me.tlstrpTxtValeurFiltreMin, Me.tlstrpLblEt, Me.tlstrpTxtValeurFiltreMax})
        Me.ToolStripHor.Location = New System.Drawing.Point(0, 32)
        Me.ToolStripHor.Name = "ToolStripHor"
        Me.ToolStripHor.Size = New System.Drawing.Size(954, 50)
        Me.ToolStripHor.Stretch = True
        Me.ToolStripHor.TabIndex = 9
        Me.ToolStripHor.Text = "BArre d'outils horizontale"
        'tlstrpBtnConnecté
        Me.tlstrpBtnConnecté.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnConnecté.Image = CType(resources.GetObject("tlstrpBtnConnecté.Image"), System.Drawing.Image)
        Me.tlstrpBtnConnecté.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnConnecté.Name = "tlstrpBtnConnecté"
        Me.tlstrpBtnConnecté.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnConnecté.Text = "Connexion réussie à la Base de Données"
        'tlstrpBtnDéConnecté
        Me.tlstrpBtnDéConnecté.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnDéConnecté.Image = CType(resources.GetObject("tlstrpBtnDéConnecté.Image"), System.Drawing.Image)
        Me.tlstrpBtnDéConnecté.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnDéConnecté.Name = "tlstrpBtnDéConnecté"
        Me.tlstrpBtnDéConnecté.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnDéConnecté.Text = "Déconnecté de la Base de Données"
        'tlstrpBtnOUvrirDossier
        Me.tlstrpBtnOUvrirDossier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnOUvrirDossier.Image = CType(resources.GetObject("tlstrpBtnOUvrirDossier.Image"), System.Drawing.Image)
        Me.tlstrpBtnOUvrirDossier.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnOUvrirDossier.Name = "tlstrpBtnOUvrirDossier"
        Me.tlstrpBtnOUvrirDossier.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnOUvrirDossier.Text = "Ouvrir Dossier"
        'tlstrpBtnNouveauDossier
        Me.tlstrpBtnNouveauDossier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnNouveauDossier.Image = CType(resources.GetObject("tlstrpBtnNouveauDossier.Image"), System.Drawing.Image)
        Me.tlstrpBtnNouveauDossier.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnNouveauDossier.Name = "tlstrpBtnNouveauDossier"
        Me.tlstrpBtnNouveauDossier.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnNouveauDossier.Text = "Nouvelle Société"
        'tlstrpBtnUsers
        Me.tlstrpBtnUsers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnUsers.Image = CType(resources.GetObject("tlstrpBtnUsers.Image"), System.Drawing.Image)
        Me.tlstrpBtnUsers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnUsers.Name = "tlstrpBtnUsers"
        Me.tlstrpBtnUsers.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnUsers.Text = "Utilisateurs"
        Me.tlstrpBtnUsers.Visible = False
        'tlstrpBtnAccès
        Me.tlstrpBtnAccès.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAccès.Image = CType(resources.GetObject("tlstrpBtnAccès.Image"), System.Drawing.Image)
        Me.tlstrpBtnAccès.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAccès.Name = "tlstrpBtnAccès"
        Me.tlstrpBtnAccès.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAccès.Text = "Droits d'accès"
        Me.tlstrpBtnAccès.Visible = False
        'tlstrpBtnEnregistrer
        Me.tlstrpBtnEnregistrer.AutoSize = False
        Me.tlstrpBtnEnregistrer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnEnregistrer.Image = CType(resources.GetObject("tlstrpBtnEnregistrer.Image"), System.Drawing.Image)
        Me.tlstrpBtnEnregistrer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlstrpBtnEnregistrer.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnEnregistrer.Name = "tlstrpBtnEnregistrer"
        Me.tlstrpBtnEnregistrer.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnEnregistrer.Text = "Enregistrer"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 50)
        'tlstrpBtnImprimer
        Me.tlstrpBtnImprimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnImprimer.Image = CType(resources.GetObject("tlstrpBtnImprimer.Image"), System.Drawing.Image)
        Me.tlstrpBtnImprimer.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnImprimer.Name = "tlstrpBtnImprimer"
        Me.tlstrpBtnImprimer.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnImprimer.Text = "Imprimer"
        'tlstrpBtnAperçu
        Me.tlstrpBtnAperçu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAperçu.Image = CType(resources.GetObject("tlstrpBtnAperçu.Image"), System.Drawing.Image)
        Me.tlstrpBtnAperçu.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnAperçu.Name = "tlstrpBtnAperçu"
        Me.tlstrpBtnAperçu.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAperçu.Text = "Aperçu avant impression"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 50)
        'tlstrpBtnAide
        Me.tlstrpBtnAide.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAide.Image = CType(resources.GetObject("tlstrpBtnAide.Image"), System.Drawing.Image)
        Me.tlstrpBtnAide.ImageTransparentColor = System.Drawing.Color.Black
        Me.tlstrpBtnAide.Name = "tlstrpBtnAide"
        Me.tlstrpBtnAide.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAide.Text = "Aide"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 50)
        'tlstrpBtnAtteindrePremier
        Me.tlstrpBtnAtteindrePremier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAtteindrePremier.Enabled = False
        Me.tlstrpBtnAtteindrePremier.Image = CType(resources.GetObject("tlstrpBtnAtteindrePremier.Image"), System.Drawing.Image)
        Me.tlstrpBtnAtteindrePremier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAtteindrePremier.Name = "tlstrpBtnAtteindrePremier"
        Me.tlstrpBtnAtteindrePremier.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAtteindrePremier.Text = "Atteindre Premier"
        'tlstrpBtnAtteindrePrécédent
        Me.tlstrpBtnAtteindrePrécédent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAtteindrePrécédent.Enabled = False
        Me.tlstrpBtnAtteindrePrécédent.Image = CType(resources.GetObject("tlstrpBtnAtteindrePrécédent.Image"), System.Drawing.Image)
        Me.tlstrpBtnAtteindrePrécédent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAtteindrePrécédent.Name = "tlstrpBtnAtteindrePrécédent"
        Me.tlstrpBtnAtteindrePrécédent.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAtteindrePrécédent.Text = "Précédent"
        'tlstrpBtnAtteindreSuivant
        Me.tlstrpBtnAtteindreSuivant.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAtteindreSuivant.Enabled = False
        Me.tlstrpBtnAtteindreSuivant.Image = CType(resources.GetObject("tlstrpBtnAtteindreSuivant.Image"), System.Drawing.Image)
        Me.tlstrpBtnAtteindreSuivant.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAtteindreSuivant.Name = "tlstrpBtnAtteindreSuivant"
        Me.tlstrpBtnAtteindreSuivant.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAtteindreSuivant.Text = "Suivant"
        'tlstrpBtnAtteindreDernier
        Me.tlstrpBtnAtteindreDernier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAtteindreDernier.Enabled = False
        Me.tlstrpBtnAtteindreDernier.Image = CType(resources.GetObject("tlstrpBtnAtteindreDernier.Image"), System.Drawing.Image)
        Me.tlstrpBtnAtteindreDernier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAtteindreDernier.Name = "tlstrpBtnAtteindreDernier"
        Me.tlstrpBtnAtteindreDernier.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAtteindreDernier.Text = "Atteindre Dernier"
        'tlstrpBtnAjouter
        Me.tlstrpBtnAjouter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnAjouter.Enabled = False
        Me.tlstrpBtnAjouter.Image = CType(resources.GetObject("tlstrpBtnAjouter.Image"), System.Drawing.Image)
        Me.tlstrpBtnAjouter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnAjouter.Name = "tlstrpBtnAjouter"
        Me.tlstrpBtnAjouter.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnAjouter.Text = "Ajouter"
        'tlstrpBtnSupprimer
        Me.tlstrpBtnSupprimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnSupprimer.Enabled = False
        Me.tlstrpBtnSupprimer.Image = CType(resources.GetObject("tlstrpBtnSupprimer.Image"), System.Drawing.Image)
        Me.tlstrpBtnSupprimer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnSupprimer.Name = "tlstrpBtnSupprimer"
        Me.tlstrpBtnSupprimer.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnSupprimer.Text = "Supprimer"
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 50)
        'tlstrpBtnTriCroissant
        Me.tlstrpBtnTriCroissant.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnTriCroissant.Enabled = False
        Me.tlstrpBtnTriCroissant.Image = CType(resources.GetObject("tlstrpBtnTriCroissant.Image"), System.Drawing.Image)
        Me.tlstrpBtnTriCroissant.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnTriCroissant.Name = "tlstrpBtnTriCroissant"
        Me.tlstrpBtnTriCroissant.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnTriCroissant.Text = "Tri Croissant"
        'tlstrpBtnTriDécroissant
        Me.tlstrpBtnTriDécroissant.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnTriDécroissant.Enabled = False
        Me.tlstrpBtnTriDécroissant.Image = CType(resources.GetObject("tlstrpBtnTriDécroissant.Image"), System.Drawing.Image)
        Me.tlstrpBtnTriDécroissant.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnTriDécroissant.Name = "tlstrpBtnTriDécroissant"
        Me.tlstrpBtnTriDécroissant.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnTriDécroissant.Text = "Tri Décroissant"
        'tlstrpBtnFiltre
        Me.tlstrpBtnFiltre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlstrpBtnFiltre.Enabled = False
        Me.tlstrpBtnFiltre.Image = CType(resources.GetObject("tlstrpBtnFiltre.Image"), System.Drawing.Image)
        Me.tlstrpBtnFiltre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpBtnFiltre.Name = "tlstrpBtnFiltre"
        Me.tlstrpBtnFiltre.Size = New System.Drawing.Size(23, 47)
        Me.tlstrpBtnFiltre.Text = "Filtrer"
        'tlstrpLblChampsTriFiltre
        Me.tlstrpLblChampsTriFiltre.Name = "tlstrpLblChampsTriFiltre"
        Me.tlstrpLblChampsTriFiltre.Size = New System.Drawing.Size(212, 47)
        Me.tlstrpLblChampsTriFiltre.Text = "Champs de Filtre / Tri"
        'tlstrpCmbChampsdeTriFiltre
        Me.tlstrpCmbChampsdeTriFiltre.BackColor = System.Drawing.SystemColors.Window
        Me.tlstrpCmbChampsdeTriFiltre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tlstrpCmbChampsdeTriFiltre.Name = "tlstrpCmbChampsdeTriFiltre"
        Me.tlstrpCmbChampsdeTriFiltre.Size = New System.Drawing.Size(121, 50)
        'tlstrpLblEntre
        Me.tlstrpLblEntre.Name = "tlstrpLblEntre"
        Me.tlstrpLblEntre.Size = New System.Drawing.Size(60, 47)
        Me.tlstrpLblEntre.Text = "Entre"
        Me.tlstrpLblEntre.Visible = False
        'tlstrpTxtValeurFiltreMin
        Me.tlstrpTxtValeurFiltreMin.Name = "tlstrpTxtValeurFiltreMin"
        Me.tlstrpTxtValeurFiltreMin.Size = New System.Drawing.Size(100, 50)
        Me.tlstrpTxtValeurFiltreMin.Visible = False
        'tlstrpLblEt
        Me.tlstrpLblEt.Name = "tlstrpLblEt"
        Me.tlstrpLblEt.Size = New System.Drawing.Size(29, 47)
        Me.tlstrpLblEt.Text = "Et"
        Me.tlstrpLblEt.Visible = False
        'tlstrpTxtValeurFiltreMax
        Me.tlstrpTxtValeurFiltreMax.Name = "tlstrpTxtValeurFiltreMax"
        Me.tlstrpTxtValeurFiltreMax.Size = New System.Drawing.Size(100, 50)
        Me.tlstrpTxtValeurFiltreMax.Visible = False
        'ToolStripVert
        Me.ToolStripVert.AllowItemReorder = True
        Me.ToolStripVert.AutoSize = False
        Me.ToolStripVert.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStripVert.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStripVert.Enabled = False
        Me.ToolStripVert.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripVert.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripVert.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlstrpSaisie, Me.tlstrpSaTrimestre1, Me.tlstrpSaTrimestre2, Me.tlstrpSaTrimestre3, Me.tlstrpSaTrimestre4})
        Me.ToolStripVert.Location = New System.Drawing.Point(0, 82)
        Me.ToolStripVert.Name = "ToolStripVert"
        Me.ToolStripVert.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripVert.Size = New System.Drawing.Size(264, 592)
        Me.ToolStripVert.Stretch = True
        Me.ToolStripVert.TabIndex = 10
        Me.ToolStripVert.Text = "Barre d'outils verticle"
        'tlstrpSaisie
        Me.tlstrpSaisie.AutoSize = False
        Me.tlstrpSaisie.BackColor = System.Drawing.Color.LightSlateGray
        Me.tlstrpSaisie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpSaisie.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpSaisie.ForeColor = System.Drawing.Color.White
        Me.tlstrpSaisie.Image = CType(resources.GetObject("tlstrpSaisie.Image"), System.Drawing.Image)
        Me.tlstrpSaisie.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpSaisie.Name = "tlstrpSaisie"
        Me.tlstrpSaisie.Size = New System.Drawing.Size(260, 25)
        Me.tlstrpSaisie.Text = "Saisies"
        'tlstrpSaTrimestre1
        Me.tlstrpSaTrimestre1.AutoSize = False
        Me.tlstrpSaTrimestre1.BackColor = System.Drawing.Color.Lavender
        Me.tlstrpSaTrimestre1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpSaTrimestre1.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpSaTrimestre1.ForeColor = System.Drawing.Color.Black
        Me.tlstrpSaTrimestre1.Image = CType(resources.GetObject("tlstrpSaTrimestre1.Image"), System.Drawing.Image)
        Me.tlstrpSaTrimestre1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpSaTrimestre1.Name = "tlstrpSaTrimestre1"
        Me.tlstrpSaTrimestre1.Size = New System.Drawing.Size(260, 50)
        Me.tlstrpSaTrimestre1.Text = "    Trimestre 1"
        Me.tlstrpSaTrimestre1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpSaTrimestre1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tlstrpSaTrimestre1.ToolTipText = "    Annexe 1 : Traitements, salaires, pensions et rentes viagères ..."
        'tlstrpSaTrimestre2
        Me.tlstrpSaTrimestre2.AutoSize = False
        Me.tlstrpSaTrimestre2.BackColor = System.Drawing.Color.Lavender
        Me.tlstrpSaTrimestre2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpSaTrimestre2.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpSaTrimestre2.ForeColor = System.Drawing.Color.Black
        Me.tlstrpSaTrimestre2.Image = CType(resources.GetObject("tlstrpSaTrimestre2.Image"), System.Drawing.Image)
        Me.tlstrpSaTrimestre2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpSaTrimestre2.Name = "tlstrpSaTrimestre2"
        Me.tlstrpSaTrimestre2.Size = New System.Drawing.Size(260, 50)
        Me.tlstrpSaTrimestre2.Text = "    Trimestre 2"
        Me.tlstrpSaTrimestre2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpSaTrimestre2.ToolTipText = "    Annexe 2 : Montants servis à des résidents au titres des honoraires, commission" & _
            "s, ..."
        'tlstrpSaTrimestre3
        Me.tlstrpSaTrimestre3.AutoSize = False
        Me.tlstrpSaTrimestre3.BackColor = System.Drawing.Color.Lavender
        Me.tlstrpSaTrimestre3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpSaTrimestre3.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpSaTrimestre3.ForeColor = System.Drawing.Color.Black
        Me.tlstrpSaTrimestre3.Image = CType(resources.GetObject("tlstrpSaTrimestre3.Image"), System.Drawing.Image)
        Me.tlstrpSaTrimestre3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpSaTrimestre3.Name = "tlstrpSaTrimestre3"
        Me.tlstrpSaTrimestre3.Size = New System.Drawing.Size(260, 50)
        Me.tlstrpSaTrimestre3.Text = "    Trimestre 3"
        Me.tlstrpSaTrimestre3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpSaTrimestre3.ToolTipText = "    Annexe 3 : Revenus des capitaux mobiliers, intérêts des comptes spéciaux ..."
        'tlstrpSaTrimestre4
        Me.tlstrpSaTrimestre4.AutoSize = False
        Me.tlstrpSaTrimestre4.BackColor = System.Drawing.Color.Lavender
        Me.tlstrpSaTrimestre4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlstrpSaTrimestre4.Font = New System.Drawing.Font("Bodoni MT", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlstrpSaTrimestre4.ForeColor = System.Drawing.Color.Black
        Me.tlstrpSaTrimestre4.Image = CType(resources.GetObject("tlstrpSaTrimestre4.Image"), System.Drawing.Image)
        Me.tlstrpSaTrimestre4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlstrpSaTrimestre4.Name = "tlstrpSaTrimestre4"
        Me.tlstrpSaTrimestre4.Size = New System.Drawing.Size(260, 50)
        Me.tlstrpSaTrimestre4.Text = "    Trimestre 4"
        Me.tlstrpSaTrimestre4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlstrpSaTrimestre4.ToolTipText = "    Annexe 4 : Montants servis à des non résidents au titre des honoraires ..."
        'StatusStrip
        Me.StatusStrip.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(264, 652)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(690, 22)
        Me.StatusStrip.TabIndex = 11
        Me.StatusStrip.Text = "StatusStrip"
        'ToolStripStatusLabel
        Me.ToolStripStatusLabel.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel.Text = "État"
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        'btnValider
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(423, 3)
        Me.btnValider.Name = "btnValider"
        Me.TableLayoutPanel1.SetRowSpan(Me.btnValider, 4)
        Me.btnValider.Size = New System.Drawing.Size(147, 227)
        Me.btnValider.TabIndex = 26
        Me.btnValider.Text = "&Référencement"
        Me.ToolTip1.SetToolTip(Me.btnValider, "Cliquez ici pour acquérir votre version définitive")
        Me.btnValider.UseVisualStyleBackColor = True
        'TableLayoutPanel1
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel1, 2)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 153.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblVersion, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabMail, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnValider, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LinkLabSite, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 46)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(573, 233)
        Me.TableLayoutPanel1.TabIndex = 27
        'lblVersion
        Me.lblVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVersion.Font = New System.Drawing.Font("Georgia", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Green
        Me.lblVersion.Location = New System.Drawing.Point(318, 146)
        Me.lblVersion.Name = "lblVersion"
        Me.TableLayoutPanel1.SetRowSpan(Me.lblVersion, 2)
        Me.lblVersion.Size = New System.Drawing.Size(99, 58)
        Me.lblVersion.TabIndex = 46
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label9
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(213, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 29)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "11.111.111"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label8
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 29)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Mobiles :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label7
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(3, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 29)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Tel. / Fax :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label6
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(213, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 29)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "22.222.222"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label5
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(318, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 29)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "33.333.333"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label4
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(108, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 29)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "44.444.444"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label3
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(108, 175)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 29)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "11.111.111"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LinkLabMail
        Me.LinkLabMail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabMail.Location = New System.Drawing.Point(213, 146)
        Me.LinkLabMail.Name = "LinkLabMail"
        Me.LinkLabMail.Size = New System.Drawing.Size(99, 29)
        Me.LinkLabMail.TabIndex = 38
        Me.LinkLabMail.TabStop = True
        Me.LinkLabMail.Text = "E-mail : contact@vendor.example"
        Me.LinkLabMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LinkLabSite
        Me.LinkLabSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabSite.Location = New System.Drawing.Point(108, 146)
        Me.LinkLabSite.Name = "LinkLabSite"
        Me.LinkLabSite.Size = New System.Drawing.Size(99, 29)
        Me.LinkLabSite.TabIndex = 36
        Me.LinkLabSite.TabStop = True
        Me.LinkLabSite.Text = "Notre site web"
        Me.LinkLabSite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label2
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 29)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Coordonnées :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox1
        Me.TextBox1.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel1.SetColumnSpan(Me.TextBox1, 4)
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(414, 140)
        Me.TextBox1.TabIndex = 47
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        'TableLayoutPanel2
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblVersionActuelle, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(375, 82)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(579, 282)
        Me.TableLayoutPanel2.TabIndex = 29
        'lblVersionActuelle
        Me.lblVersionActuelle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVersionActuelle.Font = New System.Drawing.Font("Times New Roman", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionActuelle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVersionActuelle.Location = New System.Drawing.Point(292, 0)
        Me.lblVersionActuelle.Name = "lblVersionActuelle"
        Me.lblVersionActuelle.Size = New System.Drawing.Size(284, 43)
        Me.lblVersionActuelle.TabIndex = 39
        Me.lblVersionActuelle.Text = "Démo"
        Me.lblVersionActuelle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label10
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(283, 43)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Vous êtes en train d'utiliser une version :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'btnAfficherMasquer
        Me.btnAfficherMasquer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAfficherMasquer.Location = New System.Drawing.Point(879, 364)
        Me.btnAfficherMasquer.Name = "btnAfficherMasquer"
        Me.btnAfficherMasquer.Size = New System.Drawing.Size(75, 23)
        Me.btnAfficherMasquer.TabIndex = 31
        Me.btnAfficherMasquer.Text = "Masquer"
        Me.btnAfficherMasquer.UseVisualStyleBackColor = True
        'ToolTip1
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "ObteRio"
        'TableLayoutPanel3
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.picTwitter, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.picFacebook, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.picLikedIn, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.picYoutube, 1, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 33)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(258, 202)
        Me.TableLayoutPanel3.TabIndex = 33
        'picTwitter
        Me.picTwitter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picTwitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picTwitter.Image = CType(resources.GetObject("picTwitter.Image"), System.Drawing.Image)
        Me.picTwitter.Location = New System.Drawing.Point(132, 3)
        Me.picTwitter.Name = "picTwitter"
        Me.picTwitter.Size = New System.Drawing.Size(123, 95)
        Me.picTwitter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTwitter.TabIndex = 0
        Me.picTwitter.TabStop = False
        'picFacebook
        Me.picFacebook.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFacebook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFacebook.Image = CType(resources.GetObject("picFacebook.Image"), System.Drawing.Image)
        Me.picFacebook.Location = New System.Drawing.Point(3, 3)
        Me.picFacebook.Name = "picFacebook"
        Me.picFacebook.Size = New System.Drawing.Size(123, 95)
        Me.picFacebook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFacebook.TabIndex = 1
        Me.picFacebook.TabStop = False
        'picLikedIn
        Me.picLikedIn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picLikedIn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picLikedIn.Image = CType(resources.GetObject("picLikedIn.Image"), System.Drawing.Image)
        Me.picLikedIn.Location = New System.Drawing.Point(3, 104)
        Me.picLikedIn.Name = "picLikedIn"
        Me.picLikedIn.Size = New System.Drawing.Size(123, 95)
        Me.picLikedIn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLikedIn.TabIndex = 2
        Me.picLikedIn.TabStop = False
        'picYoutube
        Me.picYoutube.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picYoutube.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picYoutube.Image = CType(resources.GetObject("picYoutube.Image"), System.Drawing.Image)
        Me.picYoutube.Location = New System.Drawing.Point(132, 104)
        Me.picYoutube.Name = "picYoutube"
        Me.picYoutube.Size = New System.Drawing.Size(123, 95)
        Me.picYoutube.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picYoutube.TabIndex = 3
        Me.picYoutube.TabStop = False
        'TableLayoutPanel4
        Me.TableLayoutPanel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Lavender
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 480)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(264, 238)
        Me.TableLayoutPanel4.TabIndex = 35
        Me.TableLayoutPanel4.Visible = False
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Georgia", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 30)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Suivez nous ..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'frmPrincipal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(954, 674)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.btnAfficherMasquer)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStripVert)
        Me.Controls.Add(Me.ToolStripHor)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmPrincipal"
        Me.Text = "ObteRio"
        Me.TransparencyKey = System.Drawing.SystemColors.Control
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStripHor.ResumeLayout(False)
        Me.ToolStripHor.PerformLayout()
        Me.ToolStripVert.ResumeLayout(False)
        Me.ToolStripVert.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.picTwitter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFacebook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLikedIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picYoutube, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuFichier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiNouveauDossier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiAProposDossier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiOuvrir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiFermer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiUtilisateurs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiDroitsDaccès As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiImprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiAperçu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiPrintSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiCheminDeLaBaseDeDonnées As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFiUtilaireDeSauvegarde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InstallerTeamviewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallerCrystalReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallerAnydeskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFiQuitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdAnnuler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdRétablir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEdCouper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdCopier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEdSelectionnerTout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEdJournal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAffichage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAFBarreOutils As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAfBarreEtat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAfBarRaccoucis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInitialisations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInGestionDesExercices As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInGestionDesRégimesDePaie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTraitements As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrAnnexe1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrAnnexe2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrAnnexe3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrAnnexe4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRestitutions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuReAnnexe1Recap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe2Recap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe3Recap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReAnnexe4Recap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFenêtre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeCascade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeMosaiqueVerticale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeMosaiqueHorizontale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeFermerTout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeRéorganiser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFeSéparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAboutQuanelor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAboutRèglement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlstrpBtnConnecté As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnDéConnecté As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnOUvrirDossier As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnNouveauDossier As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnUsers As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAccès As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnEnregistrer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstrpBtnImprimer As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAperçu As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstrpBtnAide As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstrpBtnAtteindrePremier As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAtteindrePrécédent As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAtteindreSuivant As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAtteindreDernier As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnAjouter As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnSupprimer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlstrpBtnTriCroissant As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnTriDécroissant As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpBtnFiltre As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpLblChampsTriFiltre As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlstrpCmbChampsdeTriFiltre As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tlstrpLblEntre As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlstrpTxtValeurFiltreMin As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tlstrpLblEt As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlstrpTxtValeurFiltreMax As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripVert As System.Windows.Forms.ToolStrip
    Friend WithEvents tlstrpSaisie As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpSaTrimestre1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpSaTrimestre2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpSaTrimestre3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlstrpSaTrimestre4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lblVersionActuelle As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Dossier chooser built by OpenFile
    Friend frmListeChoixBénéficiaires As Form
    Friend dtgvBénéficiaires As DataGridView
    Friend btnListeAnnuler As Button
    Friend DTS02 As DataSet
    'Child window that receives Edition > Copier and Coller (set by frmImportExcel)
    Public ACTIVE_FORM As Form
End Class
