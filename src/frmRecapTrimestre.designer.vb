Partial Class frmRecapTrimestre
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecapTrimestre))
        Me.tblyPnlRégime = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRégimePaie = New System.Windows.Forms.Label()
        Me.lblLabelRégime = New System.Windows.Forms.Label()
        Me.cmbRégimePaie = New System.Windows.Forms.ComboBox()
        Me.tblyPnlBoutons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnActualiser = New System.Windows.Forms.Button()
        Me.btnApercu = New System.Windows.Forms.Button()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnEnregistrer = New System.Windows.Forms.Button()
        Me.tlyPnlPaiement = New System.Windows.Forms.TableLayoutPanel()
        Me.tblyPnlMandat = New System.Windows.Forms.TableLayoutPanel()
        Me.txtMandat = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tblyPnlVirement = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRIB = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tblyPnlChèque02 = New System.Windows.Forms.TableLayoutPanel()
        Me.dtpDateChèque = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tblyPnlChèque01 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtBanque = New System.Windows.Forms.TextBox()
        Me.txtChèqueNum = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tlyPnlPaiementLigMode = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbModePaiement = New System.Windows.Forms.ComboBox()
        Me.tblyPnlObservations = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtObservations = New System.Windows.Forms.TextBox()
        Me.tblyPnlFaitALe = New System.Windows.Forms.TableLayoutPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtFaitA = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtpFaitLe = New System.Windows.Forms.DateTimePicker()
        Me.tblyPnlEffectif = New System.Windows.Forms.TableLayoutPanel()
        Me.tblyPnlEffectifLigne01 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tblyPnlEffectifLigne02 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtEffectifTotal = New System.Windows.Forms.TextBox()
        Me.txtEffectifOccasionnel = New System.Windows.Forms.TextBox()
        Me.txtEffectifPermanent = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tblyPnlValeurs = New System.Windows.Forms.TableLayoutPanel()
        Me.tblyPnlAmendes = New System.Windows.Forms.TableLayoutPanel()
        Me.txtPénalités = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tblyPnlValeursLabels = New System.Windows.Forms.TableLayoutPanel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tblyPnlValeursTotal = New System.Windows.Forms.TableLayoutPanel()
        Me.txtTotalAPayer = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tblyPnlValeursAccident = New System.Windows.Forms.TableLayoutPanel()
        Me.txtAccidentTaux = New System.Windows.Forms.TextBox()
        Me.txtAccidentAPayer = New System.Windows.Forms.TextBox()
        Me.txtAccidentAss = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tblyPnlValeursSécurité = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSécuritéAPayer = New System.Windows.Forms.TextBox()
        Me.txtSécuritéTaux = New System.Windows.Forms.TextBox()
        Me.txtSécuritéAss = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tbctrlGlobal = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cntxtMnuTextes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SélectionnerToutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tblyPnlRégime.SuspendLayout()
        Me.tblyPnlBoutons.SuspendLayout()
        Me.tlyPnlPaiement.SuspendLayout()
        Me.tblyPnlMandat.SuspendLayout()
        Me.tblyPnlVirement.SuspendLayout()
        Me.tblyPnlChèque02.SuspendLayout()
        Me.tblyPnlChèque01.SuspendLayout()
        Me.tlyPnlPaiementLigMode.SuspendLayout()
        Me.tblyPnlObservations.SuspendLayout()
        Me.tblyPnlFaitALe.SuspendLayout()
        Me.tblyPnlEffectif.SuspendLayout()
        Me.tblyPnlEffectifLigne01.SuspendLayout()
        Me.tblyPnlEffectifLigne02.SuspendLayout()
        Me.tblyPnlValeurs.SuspendLayout()
        Me.tblyPnlAmendes.SuspendLayout()
        Me.tblyPnlValeursLabels.SuspendLayout()
        Me.tblyPnlValeursTotal.SuspendLayout()
        Me.tblyPnlValeursAccident.SuspendLayout()
        Me.tblyPnlValeursSécurité.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tbctrlGlobal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.cntxtMnuTextes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblyPnlRégime
        '
        Me.tblyPnlRégime.AutoSize = True
        Me.tblyPnlRégime.ColumnCount = 3
        Me.tblyPnlRégime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tblyPnlRégime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlRégime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblyPnlRégime.Controls.Add(Me.lblRégimePaie, 2, 0)
        Me.tblyPnlRégime.Controls.Add(Me.lblLabelRégime, 0, 0)
        Me.tblyPnlRégime.Controls.Add(Me.cmbRégimePaie, 1, 0)
        Me.tblyPnlRégime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlRégime.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlRégime.Name = "tblyPnlRégime"
        Me.tblyPnlRégime.RowCount = 1
        Me.tblyPnlRégime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlRégime.Size = New System.Drawing.Size(561, 29)
        Me.tblyPnlRégime.TabIndex = 10
        '
        'lblRégimePaie
        '
        Me.lblRégimePaie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRégimePaie.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRégimePaie.ForeColor = System.Drawing.Color.Blue
        Me.lblRégimePaie.Location = New System.Drawing.Point(352, 0)
        Me.lblRégimePaie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRégimePaie.Name = "lblRégimePaie"
        Me.lblRégimePaie.Size = New System.Drawing.Size(207, 29)
        Me.lblRégimePaie.TabIndex = 36
        Me.lblRégimePaie.Text = "Paie Normale"
        Me.lblRégimePaie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLabelRégime
        '
        Me.lblLabelRégime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLabelRégime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabelRégime.ForeColor = System.Drawing.Color.Maroon
        Me.lblLabelRégime.Location = New System.Drawing.Point(2, 0)
        Me.lblLabelRégime.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLabelRégime.Name = "lblLabelRégime"
        Me.lblLabelRégime.Size = New System.Drawing.Size(196, 29)
        Me.lblLabelRégime.TabIndex = 34
        Me.lblLabelRégime.Text = "Régime de la Paie :"
        Me.lblLabelRégime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRégimePaie
        '
        Me.cmbRégimePaie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRégimePaie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRégimePaie.FormattingEnabled = True
        Me.cmbRégimePaie.Location = New System.Drawing.Point(203, 3)
        Me.cmbRégimePaie.Name = "cmbRégimePaie"
        Me.cmbRégimePaie.Size = New System.Drawing.Size(144, 21)
        Me.cmbRégimePaie.TabIndex = 35
        '
        'tblyPnlBoutons
        '
        Me.tblyPnlBoutons.ColumnCount = 7
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlBoutons.Controls.Add(Me.btnActualiser, 0, 0)
        Me.tblyPnlBoutons.Controls.Add(Me.btnApercu, 2, 0)
        Me.tblyPnlBoutons.Controls.Add(Me.btnAnnuler, 4, 0)
        Me.tblyPnlBoutons.Controls.Add(Me.btnEnregistrer, 6, 0)
        Me.tblyPnlBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlBoutons.Location = New System.Drawing.Point(3, 304)
        Me.tblyPnlBoutons.Name = "tblyPnlBoutons"
        Me.tblyPnlBoutons.RowCount = 1
        Me.tblyPnlBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlBoutons.Size = New System.Drawing.Size(561, 54)
        Me.tblyPnlBoutons.TabIndex = 5
        '
        'btnActualiser
        '
        Me.btnActualiser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnActualiser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualiser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnActualiser.Location = New System.Drawing.Point(3, 3)
        Me.btnActualiser.Name = "btnActualiser"
        Me.btnActualiser.Size = New System.Drawing.Size(130, 48)
        Me.btnActualiser.TabIndex = 13
        Me.btnActualiser.Text = "Actuali&ser"
        Me.ToolTip1.SetToolTip(Me.btnActualiser, "N'oubliez pas d'actualiser si vous avez entretemps modifié le détail de la déclara" & _
        "tion")
        Me.btnActualiser.UseVisualStyleBackColor = True
        '
        'btnApercu
        '
        Me.btnApercu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnApercu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApercu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnApercu.Location = New System.Drawing.Point(144, 3)
        Me.btnApercu.Name = "btnApercu"
        Me.btnApercu.Size = New System.Drawing.Size(130, 48)
        Me.btnApercu.TabIndex = 11
        Me.btnApercu.Text = "&Aperçu"
        Me.ToolTip1.SetToolTip(Me.btnApercu, "N'oubliez pas d'enregistrer si vous avez apporté des modifications à ce Récap.")
        Me.btnApercu.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(285, 3)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(130, 48)
        Me.btnAnnuler.TabIndex = 12
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEnregistrer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEnregistrer.Location = New System.Drawing.Point(426, 3)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(132, 48)
        Me.btnEnregistrer.TabIndex = 9
        Me.btnEnregistrer.Text = "&Enregistrer"
        Me.ToolTip1.SetToolTip(Me.btnEnregistrer, "N'oubliez pas d'enregistrer si vous avez apporté des modifications à ce Récap.")
        Me.btnEnregistrer.UseVisualStyleBackColor = True
        '
        'tlyPnlPaiement
        '
        Me.tlyPnlPaiement.ColumnCount = 1
        Me.tlyPnlPaiement.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlyPnlPaiement.Controls.Add(Me.tblyPnlMandat, 0, 4)
        Me.tlyPnlPaiement.Controls.Add(Me.tblyPnlVirement, 0, 3)
        Me.tlyPnlPaiement.Controls.Add(Me.tblyPnlChèque02, 0, 2)
        Me.tlyPnlPaiement.Controls.Add(Me.tblyPnlChèque01, 0, 1)
        Me.tlyPnlPaiement.Controls.Add(Me.tlyPnlPaiementLigMode, 0, 0)
        Me.tlyPnlPaiement.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlyPnlPaiement.Location = New System.Drawing.Point(0, 0)
        Me.tlyPnlPaiement.Name = "tlyPnlPaiement"
        Me.tlyPnlPaiement.RowCount = 5
        Me.tlyPnlPaiement.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlyPnlPaiement.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlyPnlPaiement.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlyPnlPaiement.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlyPnlPaiement.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlyPnlPaiement.Size = New System.Drawing.Size(553, 174)
        Me.tlyPnlPaiement.TabIndex = 3
        '
        'tblyPnlMandat
        '
        Me.tblyPnlMandat.ColumnCount = 4
        Me.tblyPnlMandat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlMandat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlMandat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlMandat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlMandat.Controls.Add(Me.txtMandat, 1, 0)
        Me.tblyPnlMandat.Controls.Add(Me.Label19, 0, 0)
        Me.tblyPnlMandat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlMandat.Location = New System.Drawing.Point(3, 143)
        Me.tblyPnlMandat.Name = "tblyPnlMandat"
        Me.tblyPnlMandat.RowCount = 1
        Me.tblyPnlMandat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlMandat.Size = New System.Drawing.Size(547, 28)
        Me.tblyPnlMandat.TabIndex = 4
        '
        'txtMandat
        '
        Me.tblyPnlMandat.SetColumnSpan(Me.txtMandat, 3)
        Me.txtMandat.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtMandat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMandat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMandat.Location = New System.Drawing.Point(189, 3)
        Me.txtMandat.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtMandat.Name = "txtMandat"
        Me.txtMandat.Size = New System.Drawing.Size(356, 23)
        Me.txtMandat.TabIndex = 5
        Me.txtMandat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(181, 28)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Mandat N° :"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlVirement
        '
        Me.tblyPnlVirement.ColumnCount = 4
        Me.tblyPnlVirement.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlVirement.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlVirement.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlVirement.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlVirement.Controls.Add(Me.txtRIB, 1, 0)
        Me.tblyPnlVirement.Controls.Add(Me.Label17, 0, 0)
        Me.tblyPnlVirement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlVirement.Location = New System.Drawing.Point(3, 108)
        Me.tblyPnlVirement.Name = "tblyPnlVirement"
        Me.tblyPnlVirement.RowCount = 1
        Me.tblyPnlVirement.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlVirement.Size = New System.Drawing.Size(547, 29)
        Me.tblyPnlVirement.TabIndex = 3
        '
        'txtRIB
        '
        Me.tblyPnlVirement.SetColumnSpan(Me.txtRIB, 3)
        Me.txtRIB.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtRIB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRIB.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRIB.Location = New System.Drawing.Point(189, 3)
        Me.txtRIB.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtRIB.Name = "txtRIB"
        Me.txtRIB.Size = New System.Drawing.Size(356, 23)
        Me.txtRIB.TabIndex = 4
        Me.txtRIB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(181, 29)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Virement sur RIB :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlChèque02
        '
        Me.tblyPnlChèque02.ColumnCount = 4
        Me.tblyPnlChèque02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlChèque02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlChèque02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlChèque02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlChèque02.Controls.Add(Me.dtpDateChèque, 1, 0)
        Me.tblyPnlChèque02.Controls.Add(Me.Label18, 0, 0)
        Me.tblyPnlChèque02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlChèque02.Location = New System.Drawing.Point(3, 73)
        Me.tblyPnlChèque02.Name = "tblyPnlChèque02"
        Me.tblyPnlChèque02.RowCount = 1
        Me.tblyPnlChèque02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlChèque02.Size = New System.Drawing.Size(547, 29)
        Me.tblyPnlChèque02.TabIndex = 2
        '
        'dtpDateChèque
        '
        Me.dtpDateChèque.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpDateChèque.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateChèque.Location = New System.Drawing.Point(190, 3)
        Me.dtpDateChèque.Name = "dtpDateChèque"
        Me.dtpDateChèque.Size = New System.Drawing.Size(114, 24)
        Me.dtpDateChèque.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(181, 29)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Date Chq :"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlChèque01
        '
        Me.tblyPnlChèque01.ColumnCount = 4
        Me.tblyPnlChèque01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlChèque01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlChèque01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlChèque01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlChèque01.Controls.Add(Me.txtBanque, 3, 0)
        Me.tblyPnlChèque01.Controls.Add(Me.txtChèqueNum, 1, 0)
        Me.tblyPnlChèque01.Controls.Add(Me.Label16, 2, 0)
        Me.tblyPnlChèque01.Controls.Add(Me.Label15, 0, 0)
        Me.tblyPnlChèque01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlChèque01.Location = New System.Drawing.Point(3, 38)
        Me.tblyPnlChèque01.Name = "tblyPnlChèque01"
        Me.tblyPnlChèque01.RowCount = 1
        Me.tblyPnlChèque01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlChèque01.Size = New System.Drawing.Size(547, 29)
        Me.tblyPnlChèque01.TabIndex = 1
        '
        'txtBanque
        '
        Me.txtBanque.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtBanque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBanque.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanque.Location = New System.Drawing.Point(429, 3)
        Me.txtBanque.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBanque.Name = "txtBanque"
        Me.txtBanque.Size = New System.Drawing.Size(116, 23)
        Me.txtBanque.TabIndex = 2
        Me.txtBanque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtChèqueNum
        '
        Me.txtChèqueNum.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtChèqueNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtChèqueNum.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChèqueNum.Location = New System.Drawing.Point(189, 3)
        Me.txtChèqueNum.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtChèqueNum.Name = "txtChèqueNum"
        Me.txtChèqueNum.Size = New System.Drawing.Size(116, 23)
        Me.txtChèqueNum.TabIndex = 1
        Me.txtChèqueNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(310, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 29)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Sur Banque :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(181, 29)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Chèque N° :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tlyPnlPaiementLigMode
        '
        Me.tlyPnlPaiementLigMode.ColumnCount = 2
        Me.tlyPnlPaiementLigMode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlyPnlPaiementLigMode.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 360.0!))
        Me.tlyPnlPaiementLigMode.Controls.Add(Me.Label8, 0, 0)
        Me.tlyPnlPaiementLigMode.Controls.Add(Me.cmbModePaiement, 1, 0)
        Me.tlyPnlPaiementLigMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlyPnlPaiementLigMode.Location = New System.Drawing.Point(3, 3)
        Me.tlyPnlPaiementLigMode.Name = "tlyPnlPaiementLigMode"
        Me.tlyPnlPaiementLigMode.RowCount = 1
        Me.tlyPnlPaiementLigMode.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlyPnlPaiementLigMode.Size = New System.Drawing.Size(547, 29)
        Me.tlyPnlPaiementLigMode.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(181, 29)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Mode de Paiement :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbModePaiement
        '
        Me.cmbModePaiement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbModePaiement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModePaiement.FormattingEnabled = True
        Me.cmbModePaiement.Items.AddRange(New Object() {"Chèque", "Virement", "Mandat", "Espèce", "Prélèvement"})
        Me.cmbModePaiement.Location = New System.Drawing.Point(190, 3)
        Me.cmbModePaiement.Name = "cmbModePaiement"
        Me.cmbModePaiement.Size = New System.Drawing.Size(354, 28)
        Me.cmbModePaiement.TabIndex = 0
        '
        'tblyPnlObservations
        '
        Me.tblyPnlObservations.ColumnCount = 1
        Me.tblyPnlObservations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlObservations.Controls.Add(Me.Label7, 0, 0)
        Me.tblyPnlObservations.Controls.Add(Me.txtObservations, 0, 1)
        Me.tblyPnlObservations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlObservations.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlObservations.Name = "tblyPnlObservations"
        Me.tblyPnlObservations.RowCount = 3
        Me.tblyPnlObservations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlObservations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlObservations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlObservations.Size = New System.Drawing.Size(553, 184)
        Me.tblyPnlObservations.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(547, 35)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Observations :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservations
        '
        Me.txtObservations.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtObservations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservations.Location = New System.Drawing.Point(3, 38)
        Me.txtObservations.Multiline = True
        Me.txtObservations.Name = "txtObservations"
        Me.txtObservations.Size = New System.Drawing.Size(547, 108)
        Me.txtObservations.TabIndex = 0
        '
        'tblyPnlFaitALe
        '
        Me.tblyPnlFaitALe.ColumnCount = 4
        Me.tblyPnlFaitALe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlFaitALe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tblyPnlFaitALe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblyPnlFaitALe.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tblyPnlFaitALe.Controls.Add(Me.Label14, 2, 0)
        Me.tblyPnlFaitALe.Controls.Add(Me.txtFaitA, 1, 0)
        Me.tblyPnlFaitALe.Controls.Add(Me.Label12, 0, 0)
        Me.tblyPnlFaitALe.Controls.Add(Me.dtpFaitLe, 3, 0)
        Me.tblyPnlFaitALe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlFaitALe.Location = New System.Drawing.Point(3, 264)
        Me.tblyPnlFaitALe.Name = "tblyPnlFaitALe"
        Me.tblyPnlFaitALe.RowCount = 1
        Me.tblyPnlFaitALe.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlFaitALe.Size = New System.Drawing.Size(561, 34)
        Me.tblyPnlFaitALe.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(424, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 34)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "le"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFaitA
        '
        Me.txtFaitA.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtFaitA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFaitA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaitA.Location = New System.Drawing.Point(273, 3)
        Me.txtFaitA.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtFaitA.Name = "txtFaitA"
        Me.txtFaitA.Size = New System.Drawing.Size(146, 23)
        Me.txtFaitA.TabIndex = 1
        Me.txtFaitA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(265, 34)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Fait à "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFaitLe
        '
        Me.dtpFaitLe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFaitLe.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFaitLe.Location = New System.Drawing.Point(464, 3)
        Me.dtpFaitLe.Name = "dtpFaitLe"
        Me.dtpFaitLe.Size = New System.Drawing.Size(94, 20)
        Me.dtpFaitLe.TabIndex = 2
        '
        'tblyPnlEffectif
        '
        Me.tblyPnlEffectif.ColumnCount = 1
        Me.tblyPnlEffectif.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlEffectif.Controls.Add(Me.tblyPnlEffectifLigne01, 0, 0)
        Me.tblyPnlEffectif.Controls.Add(Me.tblyPnlEffectifLigne02, 0, 1)
        Me.tblyPnlEffectif.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblyPnlEffectif.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlEffectif.Name = "tblyPnlEffectif"
        Me.tblyPnlEffectif.RowCount = 2
        Me.tblyPnlEffectif.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlEffectif.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlEffectif.Size = New System.Drawing.Size(547, 69)
        Me.tblyPnlEffectif.TabIndex = 2
        '
        'tblyPnlEffectifLigne01
        '
        Me.tblyPnlEffectifLigne01.ColumnCount = 4
        Me.tblyPnlEffectifLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlEffectifLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlEffectifLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlEffectifLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlEffectifLigne01.Controls.Add(Me.Label20, 0, 0)
        Me.tblyPnlEffectifLigne01.Controls.Add(Me.Label9, 3, 0)
        Me.tblyPnlEffectifLigne01.Controls.Add(Me.Label10, 2, 0)
        Me.tblyPnlEffectifLigne01.Controls.Add(Me.Label11, 1, 0)
        Me.tblyPnlEffectifLigne01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlEffectifLigne01.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlEffectifLigne01.Name = "tblyPnlEffectifLigne01"
        Me.tblyPnlEffectifLigne01.RowCount = 1
        Me.tblyPnlEffectifLigne01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlEffectifLigne01.Size = New System.Drawing.Size(541, 29)
        Me.tblyPnlEffectifLigne01.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(175, 29)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Effectif"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(424, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 29)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Total"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(304, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 29)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Occasionnel"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(184, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 29)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Permanent"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tblyPnlEffectifLigne02
        '
        Me.tblyPnlEffectifLigne02.ColumnCount = 4
        Me.tblyPnlEffectifLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlEffectifLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlEffectifLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlEffectifLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlEffectifLigne02.Controls.Add(Me.txtEffectifTotal, 3, 0)
        Me.tblyPnlEffectifLigne02.Controls.Add(Me.txtEffectifOccasionnel, 2, 0)
        Me.tblyPnlEffectifLigne02.Controls.Add(Me.txtEffectifPermanent, 1, 0)
        Me.tblyPnlEffectifLigne02.Controls.Add(Me.Label13, 0, 0)
        Me.tblyPnlEffectifLigne02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlEffectifLigne02.Location = New System.Drawing.Point(3, 38)
        Me.tblyPnlEffectifLigne02.Name = "tblyPnlEffectifLigne02"
        Me.tblyPnlEffectifLigne02.RowCount = 1
        Me.tblyPnlEffectifLigne02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlEffectifLigne02.Size = New System.Drawing.Size(541, 29)
        Me.tblyPnlEffectifLigne02.TabIndex = 1
        '
        'txtEffectifTotal
        '
        Me.txtEffectifTotal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEffectifTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEffectifTotal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEffectifTotal.Location = New System.Drawing.Point(423, 3)
        Me.txtEffectifTotal.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtEffectifTotal.Name = "txtEffectifTotal"
        Me.txtEffectifTotal.ReadOnly = True
        Me.txtEffectifTotal.Size = New System.Drawing.Size(116, 23)
        Me.txtEffectifTotal.TabIndex = 2
        Me.txtEffectifTotal.Text = "0"
        Me.txtEffectifTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEffectifOccasionnel
        '
        Me.txtEffectifOccasionnel.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEffectifOccasionnel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEffectifOccasionnel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEffectifOccasionnel.Location = New System.Drawing.Point(303, 3)
        Me.txtEffectifOccasionnel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtEffectifOccasionnel.Name = "txtEffectifOccasionnel"
        Me.txtEffectifOccasionnel.Size = New System.Drawing.Size(116, 23)
        Me.txtEffectifOccasionnel.TabIndex = 1
        Me.txtEffectifOccasionnel.Text = "0"
        Me.txtEffectifOccasionnel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEffectifPermanent
        '
        Me.txtEffectifPermanent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEffectifPermanent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEffectifPermanent.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEffectifPermanent.Location = New System.Drawing.Point(183, 3)
        Me.txtEffectifPermanent.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtEffectifPermanent.Name = "txtEffectifPermanent"
        Me.txtEffectifPermanent.Size = New System.Drawing.Size(116, 23)
        Me.txtEffectifPermanent.TabIndex = 0
        Me.txtEffectifPermanent.Text = "0"
        Me.txtEffectifPermanent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(175, 29)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Nombre :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlValeurs
        '
        Me.tblyPnlValeurs.ColumnCount = 1
        Me.tblyPnlValeurs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeurs.Controls.Add(Me.tblyPnlAmendes, 0, 3)
        Me.tblyPnlValeurs.Controls.Add(Me.tblyPnlValeursLabels, 0, 0)
        Me.tblyPnlValeurs.Controls.Add(Me.tblyPnlValeursTotal, 0, 4)
        Me.tblyPnlValeurs.Controls.Add(Me.tblyPnlValeursAccident, 0, 2)
        Me.tblyPnlValeurs.Controls.Add(Me.tblyPnlValeursSécurité, 0, 1)
        Me.tblyPnlValeurs.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblyPnlValeurs.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlValeurs.Name = "tblyPnlValeurs"
        Me.tblyPnlValeurs.RowCount = 5
        Me.tblyPnlValeurs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlValeurs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlValeurs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlValeurs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlValeurs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblyPnlValeurs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlValeurs.Size = New System.Drawing.Size(547, 176)
        Me.tblyPnlValeurs.TabIndex = 2
        '
        'tblyPnlAmendes
        '
        Me.tblyPnlAmendes.ColumnCount = 4
        Me.tblyPnlAmendes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlAmendes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlAmendes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlAmendes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlAmendes.Controls.Add(Me.txtPénalités, 3, 0)
        Me.tblyPnlAmendes.Controls.Add(Me.Label23, 0, 0)
        Me.tblyPnlAmendes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlAmendes.Location = New System.Drawing.Point(3, 108)
        Me.tblyPnlAmendes.Name = "tblyPnlAmendes"
        Me.tblyPnlAmendes.RowCount = 1
        Me.tblyPnlAmendes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlAmendes.Size = New System.Drawing.Size(541, 29)
        Me.tblyPnlAmendes.TabIndex = 4
        '
        'txtPénalités
        '
        Me.txtPénalités.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPénalités.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPénalités.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPénalités.Location = New System.Drawing.Point(423, 3)
        Me.txtPénalités.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtPénalités.Name = "txtPénalités"
        Me.txtPénalités.Size = New System.Drawing.Size(116, 23)
        Me.txtPénalités.TabIndex = 0
        Me.txtPénalités.Text = "0"
        Me.txtPénalités.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(175, 29)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Pénalités :"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlValeursLabels
        '
        Me.tblyPnlValeursLabels.ColumnCount = 4
        Me.tblyPnlValeursLabels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeursLabels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursLabels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursLabels.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursLabels.Controls.Add(Me.Label21, 0, 0)
        Me.tblyPnlValeursLabels.Controls.Add(Me.Label6, 3, 0)
        Me.tblyPnlValeursLabels.Controls.Add(Me.Label5, 2, 0)
        Me.tblyPnlValeursLabels.Controls.Add(Me.Label4, 1, 0)
        Me.tblyPnlValeursLabels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlValeursLabels.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlValeursLabels.Name = "tblyPnlValeursLabels"
        Me.tblyPnlValeursLabels.RowCount = 1
        Me.tblyPnlValeursLabels.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeursLabels.Size = New System.Drawing.Size(541, 29)
        Me.tblyPnlValeursLabels.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 29)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Valeurs"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(424, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 29)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "A Payer"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(304, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 29)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Taux"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(184, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 29)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Assiette"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tblyPnlValeursTotal
        '
        Me.tblyPnlValeursTotal.ColumnCount = 4
        Me.tblyPnlValeursTotal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeursTotal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursTotal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursTotal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursTotal.Controls.Add(Me.txtTotalAPayer, 3, 0)
        Me.tblyPnlValeursTotal.Controls.Add(Me.Label3, 0, 0)
        Me.tblyPnlValeursTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlValeursTotal.Location = New System.Drawing.Point(3, 143)
        Me.tblyPnlValeursTotal.Name = "tblyPnlValeursTotal"
        Me.tblyPnlValeursTotal.RowCount = 1
        Me.tblyPnlValeursTotal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeursTotal.Size = New System.Drawing.Size(541, 30)
        Me.tblyPnlValeursTotal.TabIndex = 2
        '
        'txtTotalAPayer
        '
        Me.txtTotalAPayer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTotalAPayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTotalAPayer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalAPayer.Location = New System.Drawing.Point(423, 3)
        Me.txtTotalAPayer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtTotalAPayer.Name = "txtTotalAPayer"
        Me.txtTotalAPayer.Size = New System.Drawing.Size(116, 23)
        Me.txtTotalAPayer.TabIndex = 0
        Me.txtTotalAPayer.Text = "0"
        Me.txtTotalAPayer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 30)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Total à Payer :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlValeursAccident
        '
        Me.tblyPnlValeursAccident.ColumnCount = 4
        Me.tblyPnlValeursAccident.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeursAccident.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursAccident.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursAccident.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursAccident.Controls.Add(Me.txtAccidentTaux, 2, 0)
        Me.tblyPnlValeursAccident.Controls.Add(Me.txtAccidentAPayer, 3, 0)
        Me.tblyPnlValeursAccident.Controls.Add(Me.txtAccidentAss, 1, 0)
        Me.tblyPnlValeursAccident.Controls.Add(Me.Label2, 0, 0)
        Me.tblyPnlValeursAccident.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlValeursAccident.Location = New System.Drawing.Point(3, 73)
        Me.tblyPnlValeursAccident.Name = "tblyPnlValeursAccident"
        Me.tblyPnlValeursAccident.RowCount = 1
        Me.tblyPnlValeursAccident.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeursAccident.Size = New System.Drawing.Size(541, 29)
        Me.tblyPnlValeursAccident.TabIndex = 1
        '
        'txtAccidentTaux
        '
        Me.txtAccidentTaux.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccidentTaux.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAccidentTaux.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentTaux.Location = New System.Drawing.Point(303, 3)
        Me.txtAccidentTaux.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtAccidentTaux.Name = "txtAccidentTaux"
        Me.txtAccidentTaux.Size = New System.Drawing.Size(116, 23)
        Me.txtAccidentTaux.TabIndex = 1
        Me.txtAccidentTaux.Text = "0"
        Me.txtAccidentTaux.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAccidentAPayer
        '
        Me.txtAccidentAPayer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccidentAPayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAccidentAPayer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentAPayer.Location = New System.Drawing.Point(423, 3)
        Me.txtAccidentAPayer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtAccidentAPayer.Name = "txtAccidentAPayer"
        Me.txtAccidentAPayer.Size = New System.Drawing.Size(116, 23)
        Me.txtAccidentAPayer.TabIndex = 2
        Me.txtAccidentAPayer.Text = "0"
        Me.txtAccidentAPayer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAccidentAss
        '
        Me.txtAccidentAss.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccidentAss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAccidentAss.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentAss.Location = New System.Drawing.Point(183, 3)
        Me.txtAccidentAss.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtAccidentAss.Name = "txtAccidentAss"
        Me.txtAccidentAss.Size = New System.Drawing.Size(116, 23)
        Me.txtAccidentAss.TabIndex = 0
        Me.txtAccidentAss.Text = "0"
        Me.txtAccidentAss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 29)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Accident de Travail :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlValeursSécurité
        '
        Me.tblyPnlValeursSécurité.ColumnCount = 4
        Me.tblyPnlValeursSécurité.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeursSécurité.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursSécurité.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursSécurité.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlValeursSécurité.Controls.Add(Me.txtSécuritéAPayer, 3, 0)
        Me.tblyPnlValeursSécurité.Controls.Add(Me.txtSécuritéTaux, 2, 0)
        Me.tblyPnlValeursSécurité.Controls.Add(Me.txtSécuritéAss, 1, 0)
        Me.tblyPnlValeursSécurité.Controls.Add(Me.Label1, 0, 0)
        Me.tblyPnlValeursSécurité.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlValeursSécurité.Location = New System.Drawing.Point(3, 38)
        Me.tblyPnlValeursSécurité.Name = "tblyPnlValeursSécurité"
        Me.tblyPnlValeursSécurité.RowCount = 1
        Me.tblyPnlValeursSécurité.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlValeursSécurité.Size = New System.Drawing.Size(541, 29)
        Me.tblyPnlValeursSécurité.TabIndex = 0
        '
        'txtSécuritéAPayer
        '
        Me.txtSécuritéAPayer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSécuritéAPayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSécuritéAPayer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSécuritéAPayer.Location = New System.Drawing.Point(423, 3)
        Me.txtSécuritéAPayer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtSécuritéAPayer.Name = "txtSécuritéAPayer"
        Me.txtSécuritéAPayer.Size = New System.Drawing.Size(116, 23)
        Me.txtSécuritéAPayer.TabIndex = 2
        Me.txtSécuritéAPayer.Text = "0"
        Me.txtSécuritéAPayer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSécuritéTaux
        '
        Me.txtSécuritéTaux.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSécuritéTaux.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSécuritéTaux.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSécuritéTaux.Location = New System.Drawing.Point(303, 3)
        Me.txtSécuritéTaux.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtSécuritéTaux.Name = "txtSécuritéTaux"
        Me.txtSécuritéTaux.Size = New System.Drawing.Size(116, 23)
        Me.txtSécuritéTaux.TabIndex = 1
        Me.txtSécuritéTaux.Text = "0"
        Me.txtSécuritéTaux.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSécuritéAss
        '
        Me.txtSécuritéAss.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSécuritéAss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSécuritéAss.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSécuritéAss.Location = New System.Drawing.Point(183, 3)
        Me.txtSécuritéAss.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtSécuritéAss.Name = "txtSécuritéAss"
        Me.txtSécuritéAss.Size = New System.Drawing.Size(116, 23)
        Me.txtSécuritéAss.TabIndex = 0
        Me.txtSécuritéAss.Text = "0"
        Me.txtSécuritéAss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sécurité Sociale :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TextBox1, 3, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(82, 3)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(116, 23)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 29)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Total à Payer :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbctrlGlobal
        '
        Me.tbctrlGlobal.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbctrlGlobal.Controls.Add(Me.TabPage1)
        Me.tbctrlGlobal.Controls.Add(Me.TabPage2)
        Me.tbctrlGlobal.Controls.Add(Me.TabPage4)
        Me.tbctrlGlobal.Controls.Add(Me.TabPage3)
        Me.tbctrlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbctrlGlobal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.tbctrlGlobal.HotTrack = True
        Me.tbctrlGlobal.ItemSize = New System.Drawing.Size(105, 28)
        Me.tbctrlGlobal.Location = New System.Drawing.Point(3, 38)
        Me.tbctrlGlobal.Name = "tbctrlGlobal"
        Me.tbctrlGlobal.SelectedIndex = 0
        Me.tbctrlGlobal.Size = New System.Drawing.Size(561, 220)
        Me.tbctrlGlobal.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbctrlGlobal.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.tblyPnlEffectif)
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(553, 184)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Effectif"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tblyPnlValeurs)
        Me.TabPage2.Location = New System.Drawing.Point(4, 32)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(553, 184)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Valeurs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.tlyPnlPaiement)
        Me.TabPage4.Location = New System.Drawing.Point(4, 32)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(553, 184)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Paiement"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.tblyPnlObservations)
        Me.TabPage3.Location = New System.Drawing.Point(4, 32)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(553, 184)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Observations"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tblyPnlFaitALe, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tblyPnlRégime, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tblyPnlBoutons, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.tbctrlGlobal, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(567, 361)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'cntxtMnuTextes
        '
        Me.cntxtMnuTextes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntxtMnuTextes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SélectionnerToutToolStripMenuItem1, Me.CollerToolStripMenuItem, Me.CopierToolStripMenuItem, Me.CouperToolStripMenuItem})
        Me.cntxtMnuTextes.Name = "ContextMenuGrilleChèque"
        Me.cntxtMnuTextes.Size = New System.Drawing.Size(257, 100)
        '
        'SélectionnerToutToolStripMenuItem1
        '
        Me.SélectionnerToutToolStripMenuItem1.Name = "SélectionnerToutToolStripMenuItem1"
        Me.SélectionnerToutToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SélectionnerToutToolStripMenuItem1.Size = New System.Drawing.Size(256, 24)
        Me.SélectionnerToutToolStripMenuItem1.Text = "&Sélectionner Tout"
        '
        'CollerToolStripMenuItem
        '
        Me.CollerToolStripMenuItem.Image = CType(resources.GetObject("CollerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CollerToolStripMenuItem.Name = "CollerToolStripMenuItem"
        Me.CollerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.CollerToolStripMenuItem.Size = New System.Drawing.Size(256, 24)
        Me.CollerToolStripMenuItem.Text = "&Coller"
        '
        'CopierToolStripMenuItem
        '
        Me.CopierToolStripMenuItem.Image = CType(resources.GetObject("CopierToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        Me.CopierToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopierToolStripMenuItem.Size = New System.Drawing.Size(256, 24)
        Me.CopierToolStripMenuItem.Text = "Copier"
        '
        'CouperToolStripMenuItem
        '
        Me.CouperToolStripMenuItem.Image = CType(resources.GetObject("CouperToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CouperToolStripMenuItem.Name = "CouperToolStripMenuItem"
        Me.CouperToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CouperToolStripMenuItem.Size = New System.Drawing.Size(256, 24)
        Me.CouperToolStripMenuItem.Text = "Couper"
        '
        'frmRecapTrimestre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 361)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(560, 400)
        Me.Name = "frmRecapTrimestre"
        Me.Text = "Récap. Trimestriel"
        Me.tblyPnlRégime.ResumeLayout(False)
        Me.tblyPnlBoutons.ResumeLayout(False)
        Me.tlyPnlPaiement.ResumeLayout(False)
        Me.tblyPnlMandat.ResumeLayout(False)
        Me.tblyPnlMandat.PerformLayout()
        Me.tblyPnlVirement.ResumeLayout(False)
        Me.tblyPnlVirement.PerformLayout()
        Me.tblyPnlChèque02.ResumeLayout(False)
        Me.tblyPnlChèque01.ResumeLayout(False)
        Me.tblyPnlChèque01.PerformLayout()
        Me.tlyPnlPaiementLigMode.ResumeLayout(False)
        Me.tblyPnlObservations.ResumeLayout(False)
        Me.tblyPnlObservations.PerformLayout()
        Me.tblyPnlFaitALe.ResumeLayout(False)
        Me.tblyPnlFaitALe.PerformLayout()
        Me.tblyPnlEffectif.ResumeLayout(False)
        Me.tblyPnlEffectifLigne01.ResumeLayout(False)
        Me.tblyPnlEffectifLigne02.ResumeLayout(False)
        Me.tblyPnlEffectifLigne02.PerformLayout()
        Me.tblyPnlValeurs.ResumeLayout(False)
        Me.tblyPnlAmendes.ResumeLayout(False)
        Me.tblyPnlAmendes.PerformLayout()
        Me.tblyPnlValeursLabels.ResumeLayout(False)
        Me.tblyPnlValeursTotal.ResumeLayout(False)
        Me.tblyPnlValeursTotal.PerformLayout()
        Me.tblyPnlValeursAccident.ResumeLayout(False)
        Me.tblyPnlValeursAccident.PerformLayout()
        Me.tblyPnlValeursSécurité.ResumeLayout(False)
        Me.tblyPnlValeursSécurité.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tbctrlGlobal.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.cntxtMnuTextes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
