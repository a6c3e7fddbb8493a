Partial Class frmImportExcel
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportExcel))
        Me.dtgvImportFromExcel = New System.Windows.Forms.DataGridView()
        Me.btnColler = New System.Windows.Forms.Button()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnAuditerLIgnes = New System.Windows.Forms.Button()
        Me.CntxtMnuColler = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMnuVider = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMnuGrilleAnnexe1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtSupprimerSélection = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtColonne = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100TypeIdentifiant = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100NuméroIdentifiant = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100NomPrénom = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100Poste = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100Adresse = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100SitFamiliale = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100Enfants = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100DateDéut = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100DateFin = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100NbreJours = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100RevenuImposable = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100Avantages = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100BrutImposable = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100RevenuRéinvesti = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100RetenueRégimeCommun = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100Retenue20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100Redevance1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA100SalaireNet = New System.Windows.Forms.ToolStripMenuItem()
        Me.NePasAffecterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntxtSélectionnerTout = New System.Windows.Forms.ToolStripMenuItem()
        Me.optErreursBloquantes = New System.Windows.Forms.RadioButton()
        Me.optErreursNonBloquantes = New System.Windows.Forms.RadioButton()
        Me.optHorsErreursBloquantes = New System.Windows.Forms.RadioButton()
        Me.optToutes = New System.Windows.Forms.RadioButton()
        Me.btnImporterDonnées = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnExcel = New System.Windows.Forms.Button()
        Me.btnFormatDonnées = New System.Windows.Forms.Button()
        Me.chkModèleQuanelor = New System.Windows.Forms.CheckBox()
        Me.CntxtMnuGrilleAnnexe23 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA200TypeIdentifiant = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA200NuméroIdentifiant = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA200NomPrénom = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA200PosteActivité = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA200Adresse = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202MntHonorires15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202MntCommissions15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202MntCourtage15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202Loyers15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202MntRémunérationsActivitésNonCommerciales15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202HONO5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202Jetons20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202Salaries15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202PVImmob2_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202LoyersHotels5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202Artistes5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA202HonoBurExp2_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA203IntérêtsDesComptesSpéciauxDépargne = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA203IntérêtsDesAutresCapitauxMobiliers = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA200RetenueOpérée = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA200MontantNetServi = New System.Windows.Forms.ToolStripMenuItem()
        Me.NePasAffecterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMnuGrilleAnnexe456 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA400TypeIdentifiant = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA400NuméroIdentifiant = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA400NomPrénom = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA400PosteActivité = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA400Adresse = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404MntHonorires15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404MntCommissions15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404MntCourtage15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404Loyers15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404RemunActNonCommer15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404TravauxConstruction = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404TravauxMontage = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404TravauxContrôle = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404PVImmob2_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404RevenusDesValeurs = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404Jetons = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA404PlusValueActions1030 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA405Marche1_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA405TVA050 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA405TVA100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA400RetenueOpérée = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtA400MontantNetServi = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntxtA406MontantRistournesCommerciales = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntxtA406AssietteVtesForfait = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntxtA406AvanceVentesForfait = New System.Windows.Forms.ToolStripMenuItem()
        Me.NePasAffecterToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CntxtMnuGrilleRalrenia = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtRALRENIACorrespond = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRALRENIANumRALRENIA = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRalreniaNom = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRalreniaCIN = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRalreniaBrut1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRalreniaBrut2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRalreniaBrut3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRalreniaBrutTotal = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuméroInterneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRalreniaNonAffectee = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRALRENIAColler = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRALRENIAVider = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRalreniaSupprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtRALRENIASelectionner = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.dtgvImportFromExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CntxtMnuGrilleAnnexe1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.CntxtMnuGrilleAnnexe23.SuspendLayout()
        Me.CntxtMnuGrilleAnnexe456.SuspendLayout()
        Me.CntxtMnuGrilleRalrenia.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgvImportFromExcel
        '
        Me.dtgvImportFromExcel.AllowUserToAddRows = False
        Me.dtgvImportFromExcel.AllowUserToDeleteRows = False
        Me.dtgvImportFromExcel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvImportFromExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvImportFromExcel.Location = New System.Drawing.Point(0, 0)
        Me.dtgvImportFromExcel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtgvImportFromExcel.Name = "dtgvImportFromExcel"
        Me.dtgvImportFromExcel.RowHeadersVisible = False
        Me.dtgvImportFromExcel.Size = New System.Drawing.Size(889, 398)
        Me.dtgvImportFromExcel.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.dtgvImportFromExcel, "Cliquez avec le bouton droit et affectez chaque colonne au type de données correpo" & _
        "ndant")
        '
        'btnColler
        '
        Me.btnColler.BackColor = System.Drawing.Color.DarkGreen
        Me.btnColler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnColler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColler.ForeColor = System.Drawing.Color.White
        Me.btnColler.Location = New System.Drawing.Point(533, 5)
        Me.btnColler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnColler.Name = "btnColler"
        Me.btnColler.Size = New System.Drawing.Size(112, 64)
        Me.btnColler.TabIndex = 0
        Me.btnColler.Text = "&Coller"
        Me.ToolTip1.SetToolTip(Me.btnColler, "Cliquez ici pour coller vos données, ou utiliser Ctrl + V")
        Me.btnColler.UseVisualStyleBackColor = False
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(293, 5)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(112, 64)
        Me.btnAnnuler.TabIndex = 84
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(203, 68)
        Me.ProgressBar1.TabIndex = 86
        '
        'btnAuditerLIgnes
        '
        Me.btnAuditerLIgnes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAuditerLIgnes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAuditerLIgnes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAuditerLIgnes.Location = New System.Drawing.Point(653, 5)
        Me.btnAuditerLIgnes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAuditerLIgnes.Name = "btnAuditerLIgnes"
        Me.btnAuditerLIgnes.Size = New System.Drawing.Size(112, 64)
        Me.btnAuditerLIgnes.TabIndex = 1
        Me.btnAuditerLIgnes.Text = "&Auditer les données"
        Me.ToolTip1.SetToolTip(Me.btnAuditerLIgnes, "Cliquez ici pour auditer les données")
        Me.btnAuditerLIgnes.UseVisualStyleBackColor = True
        '
        'CntxtMnuColler
        '
        Me.CntxtMnuColler.Name = "CntxtMnuColler"
        Me.CntxtMnuColler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.CntxtMnuColler.Size = New System.Drawing.Size(299, 26)
        Me.CntxtMnuColler.Text = "&Coller"
        '
        'CntxtMnuVider
        '
        Me.CntxtMnuVider.Name = "CntxtMnuVider"
        Me.CntxtMnuVider.Size = New System.Drawing.Size(299, 26)
        Me.CntxtMnuVider.Text = "&Vider"
        '
        'CntxtMnuGrilleAnnexe1
        '
        Me.CntxtMnuGrilleAnnexe1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CntxtMnuGrilleAnnexe1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtMnuColler, Me.CntxtMnuVider, Me.CntxtSupprimerSélection, Me.CntxtColonne, Me.cntxtSélectionnerTout})
        Me.CntxtMnuGrilleAnnexe1.Name = "CntxtMnuGrille"
        Me.CntxtMnuGrilleAnnexe1.Size = New System.Drawing.Size(300, 134)
        '
        'CntxtSupprimerSélection
        '
        Me.CntxtSupprimerSélection.Name = "CntxtSupprimerSélection"
        Me.CntxtSupprimerSélection.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.CntxtSupprimerSélection.Size = New System.Drawing.Size(299, 26)
        Me.CntxtSupprimerSélection.Text = "&Supprimer la sélection"
        '
        'CntxtColonne
        '
        Me.CntxtColonne.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtA100TypeIdentifiant, Me.CntxtA100NuméroIdentifiant, Me.CntxtA100NomPrénom, Me.CntxtA100Poste, Me.CntxtA100Adresse, Me.CntxtA100SitFamiliale, Me.CntxtA100Enfants, Me.CntxtA100DateDéut, Me.CntxtA100DateFin, Me.CntxtA100NbreJours, Me.CntxtA100RevenuImposable, Me.CntxtA100Avantages, Me.CntxtA100BrutImposable, Me.CntxtA100RevenuRéinvesti, Me.CntxtA100RetenueRégimeCommun, Me.CntxtA100Retenue20, Me.CntxtA100Redevance1, Me.CntxtA100SalaireNet, Me.NePasAffecterToolStripMenuItem})
        Me.CntxtColonne.Name = "CntxtColonne"
        Me.CntxtColonne.Size = New System.Drawing.Size(299, 26)
        Me.CntxtColonne.Text = "Correspond à la colonne :"
        '
        'CntxtA100TypeIdentifiant
        '
        Me.CntxtA100TypeIdentifiant.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA100TypeIdentifiant.Name = "CntxtA100TypeIdentifiant"
        Me.CntxtA100TypeIdentifiant.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100TypeIdentifiant.Text = "&Type Identifiant"
        '
        'CntxtA100NuméroIdentifiant
        '
        Me.CntxtA100NuméroIdentifiant.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA100NuméroIdentifiant.Name = "CntxtA100NuméroIdentifiant"
        Me.CntxtA100NuméroIdentifiant.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100NuméroIdentifiant.Text = "&Numéro Identifiant"
        '
        'CntxtA100NomPrénom
        '
        Me.CntxtA100NomPrénom.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA100NomPrénom.Name = "CntxtA100NomPrénom"
        Me.CntxtA100NomPrénom.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100NomPrénom.Text = "Nom &Prénom"
        '
        'CntxtA100Poste
        '
        Me.CntxtA100Poste.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA100Poste.Name = "CntxtA100Poste"
        Me.CntxtA100Poste.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100Poste.Text = "Po&ste"
        '
        'CntxtA100Adresse
        '
        Me.CntxtA100Adresse.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA100Adresse.Name = "CntxtA100Adresse"
        Me.CntxtA100Adresse.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100Adresse.Text = "&Adresse"
        '
        'CntxtA100SitFamiliale
        '
        Me.CntxtA100SitFamiliale.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA100SitFamiliale.Name = "CntxtA100SitFamiliale"
        Me.CntxtA100SitFamiliale.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100SitFamiliale.Text = "Sit. Familiale"
        '
        'CntxtA100Enfants
        '
        Me.CntxtA100Enfants.Name = "CntxtA100Enfants"
        Me.CntxtA100Enfants.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100Enfants.Text = "Enfants à charge"
        '
        'CntxtA100DateDéut
        '
        Me.CntxtA100DateDéut.Name = "CntxtA100DateDéut"
        Me.CntxtA100DateDéut.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100DateDéut.Text = "Date Début"
        '
        'CntxtA100DateFin
        '
        Me.CntxtA100DateFin.Name = "CntxtA100DateFin"
        Me.CntxtA100DateFin.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100DateFin.Text = "Date Fin"
        '
        'CntxtA100NbreJours
        '
        Me.CntxtA100NbreJours.Name = "CntxtA100NbreJours"
        Me.CntxtA100NbreJours.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100NbreJours.Text = "Nbre de jours"
        '
        'CntxtA100RevenuImposable
        '
        Me.CntxtA100RevenuImposable.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA100RevenuImposable.Name = "CntxtA100RevenuImposable"
        Me.CntxtA100RevenuImposable.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100RevenuImposable.Text = "Revenu Imposable"
        '
        'CntxtA100Avantages
        '
        Me.CntxtA100Avantages.Name = "CntxtA100Avantages"
        Me.CntxtA100Avantages.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100Avantages.Text = "Avantages"
        '
        'CntxtA100BrutImposable
        '
        Me.CntxtA100BrutImposable.Name = "CntxtA100BrutImposable"
        Me.CntxtA100BrutImposable.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100BrutImposable.Text = "Brut Imposable"
        '
        'CntxtA100RevenuRéinvesti
        '
        Me.CntxtA100RevenuRéinvesti.Name = "CntxtA100RevenuRéinvesti"
        Me.CntxtA100RevenuRéinvesti.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100RevenuRéinvesti.Text = "Revenu Réinvesti"
        '
        'CntxtA100RetenueRégimeCommun
        '
        Me.CntxtA100RetenueRégimeCommun.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA100RetenueRégimeCommun.Name = "CntxtA100RetenueRégimeCommun"
        Me.CntxtA100RetenueRégimeCommun.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100RetenueRégimeCommun.Text = "Retenue (Régime Commun)"
        '
        'CntxtA100Retenue20
        '
        Me.CntxtA100Retenue20.Name = "CntxtA100Retenue20"
        Me.CntxtA100Retenue20.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100Retenue20.Text = "Retenue (20 %)"
        '
        'CntxtA100Redevance1
        '
        Me.CntxtA100Redevance1.Name = "CntxtA100Redevance1"
        Me.CntxtA100Redevance1.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100Redevance1.Text = "Redevan&ce (1%)"
        '
        'CntxtA100SalaireNet
        '
        Me.CntxtA100SalaireNet.Name = "CntxtA100SalaireNet"
        Me.CntxtA100SalaireNet.Size = New System.Drawing.Size(273, 26)
        Me.CntxtA100SalaireNet.Text = "Salaire Net"
        '
        'NePasAffecterToolStripMenuItem
        '
        Me.NePasAffecterToolStripMenuItem.Name = "NePasAffecterToolStripMenuItem"
        Me.NePasAffecterToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.NePasAffecterToolStripMenuItem.Text = "Ne p&as affecter"
        '
        'cntxtSélectionnerTout
        '
        Me.cntxtSélectionnerTout.Name = "cntxtSélectionnerTout"
        Me.cntxtSélectionnerTout.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.cntxtSélectionnerTout.Size = New System.Drawing.Size(299, 26)
        Me.cntxtSélectionnerTout.Text = "Sélectionner &Tout"
        '
        'optErreursBloquantes
        '
        Me.optErreursBloquantes.AutoSize = True
        Me.optErreursBloquantes.ForeColor = System.Drawing.Color.Red
        Me.optErreursBloquantes.Location = New System.Drawing.Point(103, 16)
        Me.optErreursBloquantes.Name = "optErreursBloquantes"
        Me.optErreursBloquantes.Size = New System.Drawing.Size(164, 24)
        Me.optErreursBloquantes.TabIndex = 5
        Me.optErreursBloquantes.Text = "Erreurs &Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optErreursBloquantes, "Afficher les erreurs bloquantes")
        Me.optErreursBloquantes.UseVisualStyleBackColor = True
        '
        'optErreursNonBloquantes
        '
        Me.optErreursNonBloquantes.AutoSize = True
        Me.optErreursNonBloquantes.ForeColor = System.Drawing.Color.Green
        Me.optErreursNonBloquantes.Location = New System.Drawing.Point(282, 16)
        Me.optErreursNonBloquantes.Name = "optErreursNonBloquantes"
        Me.optErreursNonBloquantes.Size = New System.Drawing.Size(197, 24)
        Me.optErreursNonBloquantes.TabIndex = 6
        Me.optErreursNonBloquantes.Text = "Erreurs &Non Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optErreursNonBloquantes, "Afficher les erreurs non bloquantes et examiner le retraitement que nous vous pro" & _
        "posons")
        Me.optErreursNonBloquantes.UseVisualStyleBackColor = True
        '
        'optHorsErreursBloquantes
        '
        Me.optHorsErreursBloquantes.AutoSize = True
        Me.optHorsErreursBloquantes.Location = New System.Drawing.Point(487, 16)
        Me.optHorsErreursBloquantes.Name = "optHorsErreursBloquantes"
        Me.optHorsErreursBloquantes.Size = New System.Drawing.Size(202, 24)
        Me.optHorsErreursBloquantes.TabIndex = 7
        Me.optHorsErreursBloquantes.Text = "&Hors Erreurs Bloquantes"
        Me.ToolTip1.SetToolTip(Me.optHorsErreursBloquantes, "Afficher toutes les lignes en dehors de celles comportant des erreurs bloquantes")
        Me.optHorsErreursBloquantes.UseVisualStyleBackColor = True
        '
        'optToutes
        '
        Me.optToutes.AutoSize = True
        Me.optToutes.Checked = True
        Me.optToutes.Location = New System.Drawing.Point(21, 16)
        Me.optToutes.Name = "optToutes"
        Me.optToutes.Size = New System.Drawing.Size(76, 24)
        Me.optToutes.TabIndex = 4
        Me.optToutes.TabStop = True
        Me.optToutes.Text = "&Toutes"
        Me.ToolTip1.SetToolTip(Me.optToutes, "Supprimer tous les filtres")
        Me.optToutes.UseVisualStyleBackColor = True
        '
        'btnImporterDonnées
        '
        Me.btnImporterDonnées.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnImporterDonnées.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImporterDonnées.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnImporterDonnées.Location = New System.Drawing.Point(773, 5)
        Me.btnImporterDonnées.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnImporterDonnées.Name = "btnImporterDonnées"
        Me.btnImporterDonnées.Size = New System.Drawing.Size(112, 64)
        Me.btnImporterDonnées.TabIndex = 2
        Me.btnImporterDonnées.Text = "&Importer les données"
        Me.ToolTip1.SetToolTip(Me.btnImporterDonnées, "Si vous n'avez aucune erreur bloquante, vous pouvez importer vos données en cliqua" & _
        "nt ici")
        Me.btnImporterDonnées.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1MinSize = 50
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.chkModèleQuanelor)
        Me.SplitContainer1.Panel2.Controls.Add(Me.optToutes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.optErreursBloquantes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.optHorsErreursBloquantes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.optErreursNonBloquantes)
        Me.SplitContainer1.Size = New System.Drawing.Size(889, 539)
        Me.SplitContainer1.SplitterDistance = 476
        Me.SplitContainer1.TabIndex = 87
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TableLayoutPanel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dtgvImportFromExcel)
        Me.SplitContainer2.Size = New System.Drawing.Size(889, 476)
        Me.SplitContainer2.SplitterDistance = 74
        Me.SplitContainer2.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnExcel, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnImporterDonnées, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ProgressBar1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnColler, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAuditerLIgnes, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnFormatDonnées, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAnnuler, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(889, 74)
        Me.TableLayoutPanel1.TabIndex = 87
        '
        'btnExcel
        '
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(213, 5)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(72, 64)
        Me.btnExcel.TabIndex = 88
        Me.ToolTip1.SetToolTip(Me.btnExcel, "Si vous avez besoin d'un modèle de fichier Excel, cliquez ici.")
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'btnFormatDonnées
        '
        Me.btnFormatDonnées.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFormatDonnées.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFormatDonnées.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFormatDonnées.Location = New System.Drawing.Point(413, 5)
        Me.btnFormatDonnées.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFormatDonnées.Name = "btnFormatDonnées"
        Me.btnFormatDonnées.Size = New System.Drawing.Size(112, 64)
        Me.btnFormatDonnées.TabIndex = 87
        Me.btnFormatDonnées.Text = "&Format données F1"
        Me.ToolTip1.SetToolTip(Me.btnFormatDonnées, "Pour avoir une idée sur les colonnes obligatoires et facultatives, et sur le form" & _
        "at des données ...")
        Me.btnFormatDonnées.UseVisualStyleBackColor = True
        '
        'chkModèleQuanelor
        '
        Me.chkModèleQuanelor.AutoSize = True
        Me.chkModèleQuanelor.Location = New System.Drawing.Point(710, 16)
        Me.chkModèleQuanelor.Name = "chkModèleQuanelor"
        Me.chkModèleQuanelor.Size = New System.Drawing.Size(161, 24)
        Me.chkModèleQuanelor.TabIndex = 8
        Me.chkModèleQuanelor.Text = "Modèle pré-installé"
        Me.ToolTip1.SetToolTip(Me.chkModèleQuanelor, "Cochez cette case si vous utilisez le même format Excel fourni en modèle (Bouton " & _
        "Excel ci-dessus)")
        Me.chkModèleQuanelor.UseVisualStyleBackColor = True
        '
        'CntxtMnuGrilleAnnexe23
        '
        Me.CntxtMnuGrilleAnnexe23.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CntxtMnuGrilleAnnexe23.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem12})
        Me.CntxtMnuGrilleAnnexe23.Name = "CntxtMnuGrille"
        Me.CntxtMnuGrilleAnnexe23.Size = New System.Drawing.Size(300, 134)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtA200TypeIdentifiant, Me.CntxtA200NuméroIdentifiant, Me.CntxtA200NomPrénom, Me.CntxtA200PosteActivité, Me.CntxtA200Adresse, Me.CntxtA202MntHonorires15, Me.CntxtA202MntCommissions15, Me.CntxtA202MntCourtage15, Me.CntxtA202Loyers15, Me.CntxtA202MntRémunérationsActivitésNonCommerciales15, Me.CntxtA202HONO5, Me.CntxtA202Jetons20, Me.CntxtA202Salaries15, Me.CntxtA202PVImmob2_5, Me.CntxtA202LoyersHotels5, Me.CntxtA202Artistes5, Me.CntxtA202HonoBurExp2_5, Me.CntxtA203IntérêtsDesComptesSpéciauxDépargne, Me.CntxtA203IntérêtsDesAutresCapitauxMobiliers, Me.CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis, Me.CntxtA200RetenueOpérée, Me.CntxtA200MontantNetServi, Me.NePasAffecterToolStripMenuItem1})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem4.Text = "Correspond à la colonne :"
        '
        'CntxtA200TypeIdentifiant
        '
        Me.CntxtA200TypeIdentifiant.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA200TypeIdentifiant.Name = "CntxtA200TypeIdentifiant"
        Me.CntxtA200TypeIdentifiant.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA200TypeIdentifiant.Text = "&Type Identifiant"
        '
        'CntxtA200NuméroIdentifiant
        '
        Me.CntxtA200NuméroIdentifiant.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA200NuméroIdentifiant.Name = "CntxtA200NuméroIdentifiant"
        Me.CntxtA200NuméroIdentifiant.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA200NuméroIdentifiant.Text = "&Numéro Identifiant"
        '
        'CntxtA200NomPrénom
        '
        Me.CntxtA200NomPrénom.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA200NomPrénom.Name = "CntxtA200NomPrénom"
        Me.CntxtA200NomPrénom.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA200NomPrénom.Text = "Raison Sociale"
        '
        'CntxtA200PosteActivité
        '
        Me.CntxtA200PosteActivité.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA200PosteActivité.Name = "CntxtA200PosteActivité"
        Me.CntxtA200PosteActivité.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA200PosteActivité.Text = "Activité"
        '
        'CntxtA200Adresse
        '
        Me.CntxtA200Adresse.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA200Adresse.Name = "CntxtA200Adresse"
        Me.CntxtA200Adresse.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA200Adresse.Text = "&Adresse"
        '
        'CntxtA202MntHonorires15
        '
        Me.CntxtA202MntHonorires15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202MntHonorires15.Name = "CntxtA202MntHonorires15"
        Me.CntxtA202MntHonorires15.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202MntHonorires15.Text = "Mnt Honoraires 15%"
        '
        'CntxtA202MntCommissions15
        '
        Me.CntxtA202MntCommissions15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202MntCommissions15.Name = "CntxtA202MntCommissions15"
        Me.CntxtA202MntCommissions15.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202MntCommissions15.Text = "Mnt Commissions 15%"
        '
        'CntxtA202MntCourtage15
        '
        Me.CntxtA202MntCourtage15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202MntCourtage15.Name = "CntxtA202MntCourtage15"
        Me.CntxtA202MntCourtage15.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202MntCourtage15.Text = "Mnt Courtage 15%"
        '
        'CntxtA202Loyers15
        '
        Me.CntxtA202Loyers15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202Loyers15.Name = "CntxtA202Loyers15"
        Me.CntxtA202Loyers15.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202Loyers15.Text = "Mnt Loyer 15%"
        '
        'CntxtA202MntRémunérationsActivitésNonCommerciales15
        '
        Me.CntxtA202MntRémunérationsActivitésNonCommerciales15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202MntRémunérationsActivitésNonCommerciales15.Name = "CntxtA202MntRémunérationsActivitésNonCommerciales15"
        Me.CntxtA202MntRémunérationsActivitésNonCommerciales15.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202MntRémunérationsActivitésNonCommerciales15.Text = "Mnt Rémunérations Activités Non Commerciales 15%"
        '
        'CntxtA202HONO5
        '
        Me.CntxtA202HONO5.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202HONO5.Name = "CntxtA202HONO5"
        Me.CntxtA202HONO5.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202HONO5.Text = "Mnt Honoraires Régime réel 5%"
        '
        'CntxtA202Jetons20
        '
        Me.CntxtA202Jetons20.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202Jetons20.Name = "CntxtA202Jetons20"
        Me.CntxtA202Jetons20.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202Jetons20.Text = "Jetons de présence 20%"
        '
        'CntxtA202Salaries15
        '
        Me.CntxtA202Salaries15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202Salaries15.Name = "CntxtA202Salaries15"
        Me.CntxtA202Salaries15.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202Salaries15.Text = "Mnt Salariés et non salariés occasionnels 15%"
        '
        'CntxtA202PVImmob2_5
        '
        Me.CntxtA202PVImmob2_5.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202PVImmob2_5.Name = "CntxtA202PVImmob2_5"
        Me.CntxtA202PVImmob2_5.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202PVImmob2_5.Text = "Plus-value immobilière 2.5%"
        '
        'CntxtA202LoyersHotels5
        '
        Me.CntxtA202LoyersHotels5.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202LoyersHotels5.Name = "CntxtA202LoyersHotels5"
        Me.CntxtA202LoyersHotels5.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202LoyersHotels5.Text = "Loyers des hotels - Régime réels 5%"
        '
        'CntxtA202Artistes5
        '
        Me.CntxtA202Artistes5.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202Artistes5.Name = "CntxtA202Artistes5"
        Me.CntxtA202Artistes5.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202Artistes5.Text = "Rémunérations des artistes et des créateurs 5%"
        '
        'CntxtA202HonoBurExp2_5
        '
        Me.CntxtA202HonoBurExp2_5.ForeColor = System.Drawing.Color.Green
        Me.CntxtA202HonoBurExp2_5.Name = "CntxtA202HonoBurExp2_5"
        Me.CntxtA202HonoBurExp2_5.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA202HonoBurExp2_5.Text = "Honoraires des bureaux d'études exportateurs 2.5%"
        '
        'CntxtA203IntérêtsDesComptesSpéciauxDépargne
        '
        Me.CntxtA203IntérêtsDesComptesSpéciauxDépargne.ForeColor = System.Drawing.Color.Green
        Me.CntxtA203IntérêtsDesComptesSpéciauxDépargne.Name = "CntxtA203IntérêtsDesComptesSpéciauxDépargne"
        Me.CntxtA203IntérêtsDesComptesSpéciauxDépargne.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA203IntérêtsDesComptesSpéciauxDépargne.Text = "Intérêts des comptes spéciaux d'épargne 20%"
        '
        'CntxtA203IntérêtsDesAutresCapitauxMobiliers
        '
        Me.CntxtA203IntérêtsDesAutresCapitauxMobiliers.ForeColor = System.Drawing.Color.Green
        Me.CntxtA203IntérêtsDesAutresCapitauxMobiliers.Name = "CntxtA203IntérêtsDesAutresCapitauxMobiliers"
        Me.CntxtA203IntérêtsDesAutresCapitauxMobiliers.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA203IntérêtsDesAutresCapitauxMobiliers.Text = "Intérêts des autres capitaux mobiliers 20%"
        '
        'CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis
        '
        Me.CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis.ForeColor = System.Drawing.Color.Green
        Me.CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis.Name = "CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis"
        Me.CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis.Text = "Intérêts payés aux étab. Bancaires non établis en Tunisie 5%"
        '
        'CntxtA200RetenueOpérée
        '
        Me.CntxtA200RetenueOpérée.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA200RetenueOpérée.Name = "CntxtA200RetenueOpérée"
        Me.CntxtA200RetenueOpérée.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA200RetenueOpérée.Text = "Montant Retenue opérée"
        '
        'CntxtA200MontantNetServi
        '
        Me.CntxtA200MontantNetServi.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA200MontantNetServi.Name = "CntxtA200MontantNetServi"
        Me.CntxtA200MontantNetServi.Size = New System.Drawing.Size(491, 26)
        Me.CntxtA200MontantNetServi.Text = "Montant Net Servi"
        '
        'NePasAffecterToolStripMenuItem1
        '
        Me.NePasAffecterToolStripMenuItem1.Name = "NePasAffecterToolStripMenuItem1"
        Me.NePasAffecterToolStripMenuItem1.Size = New System.Drawing.Size(491, 26)
        Me.NePasAffecterToolStripMenuItem1.Text = "Ne p&as affecter"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem1.Text = "&Coller"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem2.Text = "&Vider"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem3.Text = "&Supprimer la sélection"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem12.Text = "Sélectionner &Tout"
        '
        'CntxtMnuGrilleAnnexe456
        '
        Me.CntxtMnuGrilleAnnexe456.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CntxtMnuGrilleAnnexe456.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem32})
        Me.CntxtMnuGrilleAnnexe456.Name = "CntxtMnuGrille"
        Me.CntxtMnuGrilleAnnexe456.Size = New System.Drawing.Size(300, 134)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtA400TypeIdentifiant, Me.CntxtA400NuméroIdentifiant, Me.CntxtA400NomPrénom, Me.CntxtA400PosteActivité, Me.CntxtA400Adresse, Me.CntxtA404MntHonorires15, Me.CntxtA404MntCommissions15, Me.CntxtA404MntCourtage15, Me.CntxtA404Loyers15, Me.CntxtA404RemunActNonCommer15, Me.CntxtA404TravauxConstruction, Me.CntxtA404TravauxMontage, Me.CntxtA404TravauxContrôle, Me.CntxtA404PVImmob2_5, Me.CntxtA404RevenusDesValeurs, Me.CntxtA404Jetons, Me.CntxtA404PlusValueActions1030, Me.CntxtA405Marche1_5, Me.CntxtA405TVA050, Me.CntxtA405TVA100, Me.CntxtA400RetenueOpérée, Me.CntxtA400MontantNetServi, Me.cntxtA406MontantRistournesCommerciales, Me.cntxtA406AssietteVtesForfait, Me.cntxtA406AvanceVentesForfait, Me.NePasAffecterToolStripMenuItem2})
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem8.Text = "Correspond à la colonne :"
        '
        'CntxtA400TypeIdentifiant
        '
        Me.CntxtA400TypeIdentifiant.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA400TypeIdentifiant.Name = "CntxtA400TypeIdentifiant"
        Me.CntxtA400TypeIdentifiant.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA400TypeIdentifiant.Text = "&Type Identifiant"
        '
        'CntxtA400NuméroIdentifiant
        '
        Me.CntxtA400NuméroIdentifiant.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA400NuméroIdentifiant.Name = "CntxtA400NuméroIdentifiant"
        Me.CntxtA400NuméroIdentifiant.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA400NuméroIdentifiant.Text = "&Numéro Identifiant"
        '
        'CntxtA400NomPrénom
        '
        Me.CntxtA400NomPrénom.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA400NomPrénom.Name = "CntxtA400NomPrénom"
        Me.CntxtA400NomPrénom.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA400NomPrénom.Text = "Raison Sociale"
        '
        'CntxtA400PosteActivité
        '
        Me.CntxtA400PosteActivité.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA400PosteActivité.Name = "CntxtA400PosteActivité"
        Me.CntxtA400PosteActivité.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA400PosteActivité.Text = "Activité"
        '
        'CntxtA400Adresse
        '
        Me.CntxtA400Adresse.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA400Adresse.Name = "CntxtA400Adresse"
        Me.CntxtA400Adresse.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA400Adresse.Text = "&Adresse"
        '
        'CntxtA404MntHonorires15
        '
        Me.CntxtA404MntHonorires15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404MntHonorires15.Name = "CntxtA404MntHonorires15"
        Me.CntxtA404MntHonorires15.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404MntHonorires15.Text = "Mnt Honoraires 15%"
        '
        'CntxtA404MntCommissions15
        '
        Me.CntxtA404MntCommissions15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404MntCommissions15.Name = "CntxtA404MntCommissions15"
        Me.CntxtA404MntCommissions15.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404MntCommissions15.Text = "Mnt Commissions 15%"
        '
        'CntxtA404MntCourtage15
        '
        Me.CntxtA404MntCourtage15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404MntCourtage15.Name = "CntxtA404MntCourtage15"
        Me.CntxtA404MntCourtage15.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404MntCourtage15.Text = "Mnt Courtage 15%"
        '
        'CntxtA404Loyers15
        '
        Me.CntxtA404Loyers15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404Loyers15.Name = "CntxtA404Loyers15"
        Me.CntxtA404Loyers15.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404Loyers15.Text = "Mnt Loyer 15%"
        '
        'CntxtA404RemunActNonCommer15
        '
        Me.CntxtA404RemunActNonCommer15.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404RemunActNonCommer15.Name = "CntxtA404RemunActNonCommer15"
        Me.CntxtA404RemunActNonCommer15.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404RemunActNonCommer15.Text = "Mnt Rémunérations Activités Non Commerciales 15%"
        '
        'CntxtA404TravauxConstruction
        '
        Me.CntxtA404TravauxConstruction.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404TravauxConstruction.Name = "CntxtA404TravauxConstruction"
        Me.CntxtA404TravauxConstruction.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404TravauxConstruction.Text = "Mnt Honoraires des travaux de &Construction 5%"
        '
        'CntxtA404TravauxMontage
        '
        Me.CntxtA404TravauxMontage.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404TravauxMontage.Name = "CntxtA404TravauxMontage"
        Me.CntxtA404TravauxMontage.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404TravauxMontage.Text = "Mnt Honoraires des travaux de Montage 10%"
        '
        'CntxtA404TravauxContrôle
        '
        Me.CntxtA404TravauxContrôle.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404TravauxContrôle.Name = "CntxtA404TravauxContrôle"
        Me.CntxtA404TravauxContrôle.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404TravauxContrôle.Text = "Mnt Honoraires des services de Contrôle 15%"
        '
        'CntxtA404PVImmob2_5
        '
        Me.CntxtA404PVImmob2_5.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404PVImmob2_5.Name = "CntxtA404PVImmob2_5"
        Me.CntxtA404PVImmob2_5.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404PVImmob2_5.Text = "Plus-value immobilière 2.5%"
        '
        'CntxtA404RevenusDesValeurs
        '
        Me.CntxtA404RevenusDesValeurs.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404RevenusDesValeurs.Name = "CntxtA404RevenusDesValeurs"
        Me.CntxtA404RevenusDesValeurs.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404RevenusDesValeurs.Text = "Revenus des valeurs mobilières 15%"
        '
        'CntxtA404Jetons
        '
        Me.CntxtA404Jetons.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404Jetons.Name = "CntxtA404Jetons"
        Me.CntxtA404Jetons.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404Jetons.Text = "Jetons de présence 20%"
        '
        'CntxtA404PlusValueActions1030
        '
        Me.CntxtA404PlusValueActions1030.ForeColor = System.Drawing.Color.Green
        Me.CntxtA404PlusValueActions1030.Name = "CntxtA404PlusValueActions1030"
        Me.CntxtA404PlusValueActions1030.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA404PlusValueActions1030.Text = "Mnt Plus-value de cession des actions 10-30%"
        '
        'CntxtA405Marche1_5
        '
        Me.CntxtA405Marche1_5.ForeColor = System.Drawing.Color.Green
        Me.CntxtA405Marche1_5.Name = "CntxtA405Marche1_5"
        Me.CntxtA405Marche1_5.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA405Marche1_5.Text = "Montant Marchés 1.5%"
        '
        'CntxtA405TVA050
        '
        Me.CntxtA405TVA050.ForeColor = System.Drawing.Color.Green
        Me.CntxtA405TVA050.Name = "CntxtA405TVA050"
        Me.CntxtA405TVA050.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA405TVA050.Text = "Assiette TVA retenue par les étab. publics 50%"
        '
        'CntxtA405TVA100
        '
        Me.CntxtA405TVA100.ForeColor = System.Drawing.Color.Green
        Me.CntxtA405TVA100.Name = "CntxtA405TVA100"
        Me.CntxtA405TVA100.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA405TVA100.Text = "Assiette TVA réalisée avec personnes non établies, retenue à la source au tax de " & _
            "100%"
        '
        'CntxtA400RetenueOpérée
        '
        Me.CntxtA400RetenueOpérée.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA400RetenueOpérée.Name = "CntxtA400RetenueOpérée"
        Me.CntxtA400RetenueOpérée.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA400RetenueOpérée.Text = "Montant Retenue opérée"
        '
        'CntxtA400MontantNetServi
        '
        Me.CntxtA400MontantNetServi.ForeColor = System.Drawing.Color.Blue
        Me.CntxtA400MontantNetServi.Name = "CntxtA400MontantNetServi"
        Me.CntxtA400MontantNetServi.Size = New System.Drawing.Size(669, 26)
        Me.CntxtA400MontantNetServi.Text = "Montant Net Servi"
        '
        'cntxtA406MontantRistournesCommerciales
        '
        Me.cntxtA406MontantRistournesCommerciales.ForeColor = System.Drawing.Color.Green
        Me.cntxtA406MontantRistournesCommerciales.Name = "cntxtA406MontantRistournesCommerciales"
        Me.cntxtA406MontantRistournesCommerciales.Size = New System.Drawing.Size(669, 26)
        Me.cntxtA406MontantRistournesCommerciales.Text = "Montant Ristournes Commerciales et Non commerciales Servies"
        '
        'cntxtA406AssietteVtesForfait
        '
        Me.cntxtA406AssietteVtesForfait.ForeColor = System.Drawing.Color.Green
        Me.cntxtA406AssietteVtesForfait.Name = "cntxtA406AssietteVtesForfait"
        Me.cntxtA406AssietteVtesForfait.Size = New System.Drawing.Size(669, 26)
        Me.cntxtA406AssietteVtesForfait.Text = "Mnt des ventes aux Personnes Physiques soumises au régime forfaitaire"
        '
        'cntxtA406AvanceVentesForfait
        '
        Me.cntxtA406AvanceVentesForfait.ForeColor = System.Drawing.Color.Green
        Me.cntxtA406AvanceVentesForfait.Name = "cntxtA406AvanceVentesForfait"
        Me.cntxtA406AvanceVentesForfait.Size = New System.Drawing.Size(669, 26)
        Me.cntxtA406AvanceVentesForfait.Text = "Mnt de l'avance sur les ventes aux forfaitaires"
        '
        'NePasAffecterToolStripMenuItem2
        '
        Me.NePasAffecterToolStripMenuItem2.Name = "NePasAffecterToolStripMenuItem2"
        Me.NePasAffecterToolStripMenuItem2.Size = New System.Drawing.Size(669, 26)
        Me.NePasAffecterToolStripMenuItem2.Text = "Ne p&as affecter"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem5.Text = "&Coller"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem6.Text = "&Vider"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem7.Text = "&Supprimer la sélection"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(299, 26)
        Me.ToolStripMenuItem32.Text = "Sélectionner &Tout"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "ObteRio"
        '
        'CntxtMnuGrilleRalrenia
        '
        Me.CntxtMnuGrilleRalrenia.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CntxtMnuGrilleRalrenia.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtRALRENIACorrespond, Me.CntxtRALRENIAColler, Me.CntxtRALRENIAVider, Me.CntxtRalreniaSupprimer, Me.CntxtRALRENIASelectionner})
        Me.CntxtMnuGrilleRalrenia.Name = "CntxtMnuGrille"
        Me.CntxtMnuGrilleRalrenia.Size = New System.Drawing.Size(300, 134)
        '
        'CntxtRALRENIACorrespond
        '
        Me.CntxtRALRENIACorrespond.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtRALRENIANumRALRENIA, Me.CntxtRalreniaNom, Me.CntxtRalreniaCIN, Me.CntxtRalreniaBrut1, Me.CntxtRalreniaBrut2, Me.CntxtRalreniaBrut3, Me.CntxtRalreniaBrutTotal, Me.NuméroInterneToolStripMenuItem, Me.CntxtRalreniaNonAffectee})
        Me.CntxtRALRENIACorrespond.Name = "CntxtRALRENIACorrespond"
        Me.CntxtRALRENIACorrespond.Size = New System.Drawing.Size(299, 26)
        Me.CntxtRALRENIACorrespond.Text = "Correspond à la colonne :"
        '
        'CntxtRALRENIANumRALRENIA
        '
        Me.CntxtRALRENIANumRALRENIA.ForeColor = System.Drawing.Color.Blue
        Me.CntxtRALRENIANumRALRENIA.Name = "CntxtRALRENIANumRALRENIA"
        Me.CntxtRALRENIANumRALRENIA.Size = New System.Drawing.Size(211, 26)
        Me.CntxtRALRENIANumRALRENIA.Text = "&Numéro RALRENIA"
        '
        'CntxtRalreniaNom
        '
        Me.CntxtRalreniaNom.ForeColor = System.Drawing.Color.Blue
        Me.CntxtRalreniaNom.Name = "CntxtRalreniaNom"
        Me.CntxtRalreniaNom.Size = New System.Drawing.Size(211, 26)
        Me.CntxtRalreniaNom.Text = "Nom et &Prénom"
        '
        'CntxtRalreniaCIN
        '
        Me.CntxtRalreniaCIN.ForeColor = System.Drawing.Color.Blue
        Me.CntxtRalreniaCIN.Name = "CntxtRalreniaCIN"
        Me.CntxtRalreniaCIN.Size = New System.Drawing.Size(211, 26)
        Me.CntxtRalreniaCIN.Text = "&C.I.N"
        '
        'CntxtRalreniaBrut1
        '
        Me.CntxtRalreniaBrut1.ForeColor = System.Drawing.Color.Green
        Me.CntxtRalreniaBrut1.Name = "CntxtRalreniaBrut1"
        Me.CntxtRalreniaBrut1.Size = New System.Drawing.Size(211, 26)
        Me.CntxtRalreniaBrut1.Text = "Salaire Brut Mois &1"
        '
        'CntxtRalreniaBrut2
        '
        Me.CntxtRalreniaBrut2.ForeColor = System.Drawing.Color.Green
        Me.CntxtRalreniaBrut2.Name = "CntxtRalreniaBrut2"
        Me.CntxtRalreniaBrut2.Size = New System.Drawing.Size(211, 26)
        Me.CntxtRalreniaBrut2.Text = "Salaire Brut Mois &2"
        '
        'CntxtRalreniaBrut3
        '
        Me.CntxtRalreniaBrut3.ForeColor = System.Drawing.Color.Green
        Me.CntxtRalreniaBrut3.Name = "CntxtRalreniaBrut3"
        Me.CntxtRalreniaBrut3.Size = New System.Drawing.Size(211, 26)
        Me.CntxtRalreniaBrut3.Text = "Salaire Brut Mois &3"
        '
        'CntxtRalreniaBrutTotal
        '
        Me.CntxtRalreniaBrutTotal.ForeColor = System.Drawing.Color.Blue
        Me.CntxtRalreniaBrutTotal.Name = "CntxtRalreniaBrutTotal"
        Me.CntxtRalreniaBrutTotal.Size = New System.Drawing.Size(211, 26)
        Me.CntxtRalreniaBrutTotal.Text = "Salaire Brut &Total"
        '
        'NuméroInterneToolStripMenuItem
        '
        Me.NuméroInterneToolStripMenuItem.Name = "NuméroInterneToolStripMenuItem"
        Me.NuméroInterneToolStripMenuItem.Size = New System.Drawing.Size(211, 26)
        Me.NuméroInterneToolStripMenuItem.Text = "Num. Interne"
        '
        'CntxtRalreniaNonAffectee
        '
        Me.CntxtRalreniaNonAffectee.ForeColor = System.Drawing.Color.Red
        Me.CntxtRalreniaNonAffectee.Name = "CntxtRalreniaNonAffectee"
        Me.CntxtRalreniaNonAffectee.Size = New System.Drawing.Size(211, 26)
        Me.CntxtRalreniaNonAffectee.Text = "Ne p&as affecter"
        '
        'CntxtRALRENIAColler
        '
        Me.CntxtRALRENIAColler.Name = "CntxtRALRENIAColler"
        Me.CntxtRALRENIAColler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.CntxtRALRENIAColler.Size = New System.Drawing.Size(299, 26)
        Me.CntxtRALRENIAColler.Text = "&Coller"
        '
        'CntxtRALRENIAVider
        '
        Me.CntxtRALRENIAVider.Name = "CntxtRALRENIAVider"
        Me.CntxtRALRENIAVider.Size = New System.Drawing.Size(299, 26)
        Me.CntxtRALRENIAVider.Text = "&Vider"
        '
        'CntxtRalreniaSupprimer
        '
        Me.CntxtRalreniaSupprimer.Name = "CntxtRalreniaSupprimer"
        Me.CntxtRalreniaSupprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.CntxtRalreniaSupprimer.Size = New System.Drawing.Size(299, 26)
        Me.CntxtRalreniaSupprimer.Text = "&Supprimer la sélection"
        '
        'CntxtRALRENIASelectionner
        '
        Me.CntxtRALRENIASelectionner.Name = "CntxtRALRENIASelectionner"
        Me.CntxtRALRENIASelectionner.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.CntxtRALRENIASelectionner.Size = New System.Drawing.Size(299, 26)
        Me.CntxtRALRENIASelectionner.Text = "Sélectionner &Tout"
        '
        'frmImportExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 539)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmImportExcel"
        Me.Text = "Import de données"
        CType(Me.dtgvImportFromExcel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CntxtMnuGrilleAnnexe1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.CntxtMnuGrilleAnnexe23.ResumeLayout(False)
        Me.CntxtMnuGrilleAnnexe456.ResumeLayout(False)
        Me.CntxtMnuGrilleRalrenia.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
