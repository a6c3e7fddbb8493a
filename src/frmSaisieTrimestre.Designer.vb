<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaisieTrimestre
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaisieTrimestre))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpValeurs = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtBrutTotal = New System.Windows.Forms.TextBox()
        Me.txtBrut2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBrut1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBrut3 = New System.Windows.Forms.TextBox()
        Me.btnRechercheBenef = New System.Windows.Forms.Button()
        Me.tblLyPnlValeurs = New System.Windows.Forms.TableLayoutPanel()
        Me.picBénéficiaireError = New System.Windows.Forms.PictureBox()
        Me.txtCIN = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnImportDonnées = New System.Windows.Forms.Button()
        Me.btnGénérerTexte = New System.Windows.Forms.Button()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnValider = New System.Windows.Forms.Button()
        Me.txtNumOrdre = New System.Windows.Forms.TextBox()
        Me.txtNomPrenom = New System.Windows.Forms.TextBox()
        Me.txtNumInterne = New System.Windows.Forms.TextBox()
        Me.btnDupliquer = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SélectionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntxtGEditer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cntxtGSupprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuGrilleChèque = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cntxtGImprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntxtGAperçuChèque = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRégimePaie = New System.Windows.Forms.Label()
        Me.lblLabelRégime = New System.Windows.Forms.Label()
        Me.cmbRégimePaie = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.dtgvDétails = New System.Windows.Forms.DataGridView()
        Me.tblLyPnlSaisies = New System.Windows.Forms.TableLayoutPanel()
        Me.tblLyPnlDonnéeDurée = New System.Windows.Forms.TableLayoutPanel()
        Me.grpDonnées = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMatRALRENIAClef = New System.Windows.Forms.TextBox()
        Me.txtMatRALRENIANum = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picBénéficiairesGood = New System.Windows.Forms.PictureBox()
        Me.cntxtMnuTextes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SélectionnerToutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.grpValeurs.SuspendLayout()
        Me.tblLyPnlValeurs.SuspendLayout()
        CType(Me.picBénéficiaireError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuGrilleChèque.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dtgvDétails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblLyPnlSaisies.SuspendLayout()
        Me.tblLyPnlDonnéeDurée.SuspendLayout()
        Me.grpDonnées.SuspendLayout()
        CType(Me.picBénéficiairesGood, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cntxtMnuTextes.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(2, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 34)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Num. Ordre :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpValeurs
        '
        Me.grpValeurs.Controls.Add(Me.Label10)
        Me.grpValeurs.Controls.Add(Me.Label9)
        Me.grpValeurs.Controls.Add(Me.txtBrutTotal)
        Me.grpValeurs.Controls.Add(Me.txtBrut2)
        Me.grpValeurs.Controls.Add(Me.Label16)
        Me.grpValeurs.Controls.Add(Me.txtBrut1)
        Me.grpValeurs.Controls.Add(Me.Label7)
        Me.grpValeurs.Controls.Add(Me.txtBrut3)
        Me.grpValeurs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpValeurs.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpValeurs.ForeColor = System.Drawing.Color.Green
        Me.grpValeurs.Location = New System.Drawing.Point(2, 3)
        Me.grpValeurs.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpValeurs.Name = "grpValeurs"
        Me.grpValeurs.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpValeurs.Size = New System.Drawing.Size(399, 155)
        Me.grpValeurs.TabIndex = 3
        Me.grpValeurs.TabStop = False
        Me.grpValeurs.Text = "Valeurs :"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(4, 122)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(198, 26)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Salaire Brut - Trimestre :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(7, 58)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(195, 26)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Salaire Brut - Mois 2 :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrutTotal
        '
        Me.txtBrutTotal.BackColor = System.Drawing.Color.Teal
        Me.txtBrutTotal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBrutTotal.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrutTotal.ForeColor = System.Drawing.Color.White
        Me.txtBrutTotal.Location = New System.Drawing.Point(207, 123)
        Me.txtBrutTotal.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBrutTotal.Name = "txtBrutTotal"
        Me.txtBrutTotal.Size = New System.Drawing.Size(145, 27)
        Me.txtBrutTotal.TabIndex = 7
        Me.txtBrutTotal.Text = "0"
        Me.txtBrutTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBrutTotal, "Montant FODEC")
        '
        'txtBrut2
        '
        Me.txtBrut2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBrut2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrut2.Location = New System.Drawing.Point(207, 59)
        Me.txtBrut2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBrut2.Name = "txtBrut2"
        Me.txtBrut2.Size = New System.Drawing.Size(145, 27)
        Me.txtBrut2.TabIndex = 5
        Me.txtBrut2.Text = "0"
        Me.txtBrut2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBrut2, "Taux Fodec")
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(7, 90)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(195, 26)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Salaire Brut - Mois 3 :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrut1
        '
        Me.txtBrut1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBrut1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrut1.Location = New System.Drawing.Point(207, 25)
        Me.txtBrut1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBrut1.Name = "txtBrut1"
        Me.txtBrut1.Size = New System.Drawing.Size(145, 27)
        Me.txtBrut1.TabIndex = 4
        Me.txtBrut1.Text = "0"
        Me.txtBrut1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBrut1, "Prix de vente Net Hors Taxes")
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(7, 24)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(195, 26)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Salaire Brut - Mois 1 :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBrut3
        '
        Me.txtBrut3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBrut3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrut3.Location = New System.Drawing.Point(207, 90)
        Me.txtBrut3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBrut3.Name = "txtBrut3"
        Me.txtBrut3.Size = New System.Drawing.Size(145, 27)
        Me.txtBrut3.TabIndex = 6
        Me.txtBrut3.Text = "0"
        Me.txtBrut3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBrut3, "Taux Droits de Consommation")
        '
        'btnRechercheBenef
        '
        Me.btnRechercheBenef.BackColor = System.Drawing.SystemColors.Control
        Me.btnRechercheBenef.Image = CType(resources.GetObject("btnRechercheBenef.Image"), System.Drawing.Image)
        Me.btnRechercheBenef.Location = New System.Drawing.Point(498, 22)
        Me.btnRechercheBenef.Name = "btnRechercheBenef"
        Me.btnRechercheBenef.Size = New System.Drawing.Size(43, 34)
        Me.btnRechercheBenef.TabIndex = 2
        Me.btnRechercheBenef.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnRechercheBenef, "Vous pouvez importer les données de ce bénéficiaire à partir d'un autre annexe, d" &
        "'un autre exercice ou d'un autre dossier")
        Me.btnRechercheBenef.UseVisualStyleBackColor = False
        '
        'tblLyPnlValeurs
        '
        Me.tblLyPnlValeurs.ColumnCount = 1
        Me.tblLyPnlValeurs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblLyPnlValeurs.Controls.Add(Me.grpValeurs, 0, 0)
        Me.tblLyPnlValeurs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblLyPnlValeurs.Location = New System.Drawing.Point(566, 3)
        Me.tblLyPnlValeurs.Name = "tblLyPnlValeurs"
        Me.tblLyPnlValeurs.RowCount = 1
        Me.tblLyPnlValeurs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblLyPnlValeurs.Size = New System.Drawing.Size(403, 161)
        Me.tblLyPnlValeurs.TabIndex = 2
        Me.tblLyPnlValeurs.TabStop = True
        '
        'picBénéficiaireError
        '
        Me.picBénéficiaireError.Image = CType(resources.GetObject("picBénéficiaireError.Image"), System.Drawing.Image)
        Me.picBénéficiaireError.Location = New System.Drawing.Point(178, 67)
        Me.picBénéficiaireError.Name = "picBénéficiaireError"
        Me.picBénéficiaireError.Size = New System.Drawing.Size(26, 23)
        Me.picBénéficiaireError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBénéficiaireError.TabIndex = 42
        Me.picBénéficiaireError.TabStop = False
        Me.picBénéficiaireError.Visible = False
        '
        'txtCIN
        '
        Me.txtCIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCIN.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtCIN.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCIN.Location = New System.Drawing.Point(178, 99)
        Me.txtCIN.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtCIN.MaxLength = 8
        Me.txtCIN.Name = "txtCIN"
        Me.txtCIN.Size = New System.Drawing.Size(152, 27)
        Me.txtCIN.TabIndex = 3
        Me.txtCIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtCIN, "Saisissez l'adresse du client")
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(9, 101)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 20)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Num. CIN :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "Quanelor Ventes en Suspension"
        '
        'btnImportDonnées
        '
        Me.btnImportDonnées.BackColor = System.Drawing.SystemColors.Control
        Me.btnImportDonnées.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnImportDonnées.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportDonnées.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnImportDonnées.Location = New System.Drawing.Point(3, 3)
        Me.btnImportDonnées.Name = "btnImportDonnées"
        Me.btnImportDonnées.Size = New System.Drawing.Size(184, 48)
        Me.btnImportDonnées.TabIndex = 10
        Me.btnImportDonnées.Text = "&Importer les données"
        Me.ToolTip1.SetToolTip(Me.btnImportDonnées, "Si vous avez vos données sous Excel, texte ou autre, vous pouvez les importer en " &
        "cliquant ici")
        Me.btnImportDonnées.UseVisualStyleBackColor = False
        '
        'btnGénérerTexte
        '
        Me.btnGénérerTexte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGénérerTexte.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGénérerTexte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGénérerTexte.Location = New System.Drawing.Point(198, 3)
        Me.btnGénérerTexte.Name = "btnGénérerTexte"
        Me.btnGénérerTexte.Size = New System.Drawing.Size(184, 48)
        Me.btnGénérerTexte.TabIndex = 11
        Me.btnGénérerTexte.Text = "&Générer Fichier Texte"
        Me.ToolTip1.SetToolTip(Me.btnGénérerTexte, "Si vous avez terminé la saisie et la vérification, vous pouvez générer votre fich" &
        "ier texte en cliquant ici")
        Me.btnGénérerTexte.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(588, 3)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(184, 48)
        Me.btnAnnuler.TabIndex = 12
        Me.btnAnnuler.Text = "&Quitter"
        Me.ToolTip1.SetToolTip(Me.btnAnnuler, "Quitter / Annuler")
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(783, 3)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(186, 48)
        Me.btnValider.TabIndex = 9
        Me.btnValider.Text = "&Ajouter"
        Me.ToolTip1.SetToolTip(Me.btnValider, "Validation de l'ajout ou de la modification de l'enregistrement en-cours")
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'txtNumOrdre
        '
        Me.txtNumOrdre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumOrdre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOrdre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumOrdre.Location = New System.Drawing.Point(122, 3)
        Me.txtNumOrdre.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtNumOrdre.MaxLength = 6
        Me.txtNumOrdre.Name = "txtNumOrdre"
        Me.txtNumOrdre.ReadOnly = True
        Me.txtNumOrdre.Size = New System.Drawing.Size(116, 26)
        Me.txtNumOrdre.TabIndex = 0
        Me.txtNumOrdre.TabStop = False
        Me.txtNumOrdre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtNumOrdre, "Le numéro d'ordre de l'enregistrement en-cours de modification ou de saisie")
        '
        'txtNomPrenom
        '
        Me.txtNomPrenom.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtNomPrenom.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomPrenom.Location = New System.Drawing.Point(178, 29)
        Me.txtNomPrenom.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtNomPrenom.MaxLength = 60
        Me.txtNomPrenom.Name = "txtNomPrenom"
        Me.txtNomPrenom.Size = New System.Drawing.Size(315, 27)
        Me.txtNomPrenom.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtNomPrenom, "Saisissez la Raison sociale ou pressez sur F4 pour choisir un Client")
        '
        'txtNumInterne
        '
        Me.txtNumInterne.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumInterne.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtNumInterne.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumInterne.Location = New System.Drawing.Point(486, 99)
        Me.txtNumInterne.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtNumInterne.MaxLength = 8
        Me.txtNumInterne.Name = "txtNumInterne"
        Me.txtNumInterne.Size = New System.Drawing.Size(63, 27)
        Me.txtNumInterne.TabIndex = 46
        Me.txtNumInterne.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtNumInterne, "Saisissez l'adresse du client")
        '
        'btnDupliquer
        '
        Me.btnDupliquer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDupliquer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDupliquer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDupliquer.Location = New System.Drawing.Point(393, 3)
        Me.btnDupliquer.Name = "btnDupliquer"
        Me.btnDupliquer.Size = New System.Drawing.Size(184, 48)
        Me.btnDupliquer.TabIndex = 13
        Me.btnDupliquer.Text = "&Copier un trimestre"
        Me.ToolTip1.SetToolTip(Me.btnDupliquer, "Importer les données d'un ancien trimestre")
        Me.btnDupliquer.UseVisualStyleBackColor = True
        '
        'SélectionnerToutToolStripMenuItem
        '
        Me.SélectionnerToutToolStripMenuItem.Name = "SélectionnerToutToolStripMenuItem"
        Me.SélectionnerToutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SélectionnerToutToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.SélectionnerToutToolStripMenuItem.Text = "&Sélectionner tout"
        '
        'cntxtGEditer
        '
        Me.cntxtGEditer.Image = CType(resources.GetObject("cntxtGEditer.Image"), System.Drawing.Image)
        Me.cntxtGEditer.Name = "cntxtGEditer"
        Me.cntxtGEditer.Size = New System.Drawing.Size(252, 24)
        Me.cntxtGEditer.Text = "Editer"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(249, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'cntxtGSupprimer
        '
        Me.cntxtGSupprimer.Image = CType(resources.GetObject("cntxtGSupprimer.Image"), System.Drawing.Image)
        Me.cntxtGSupprimer.Name = "cntxtGSupprimer"
        Me.cntxtGSupprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.cntxtGSupprimer.Size = New System.Drawing.Size(252, 24)
        Me.cntxtGSupprimer.Text = "Supprimer"
        '
        'ContextMenuGrilleChèque
        '
        Me.ContextMenuGrilleChèque.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuGrilleChèque.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cntxtGEditer, Me.cntxtGSupprimer, Me.ToolStripSeparator1, Me.cntxtGImprimer, Me.cntxtGAperçuChèque, Me.ToolStripSeparator2, Me.SélectionnerToutToolStripMenuItem})
        Me.ContextMenuGrilleChèque.Name = "ContextMenuGrilleChèque"
        Me.ContextMenuGrilleChèque.Size = New System.Drawing.Size(253, 136)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(249, 6)
        '
        'cntxtGImprimer
        '
        Me.cntxtGImprimer.Image = CType(resources.GetObject("cntxtGImprimer.Image"), System.Drawing.Image)
        Me.cntxtGImprimer.Name = "cntxtGImprimer"
        Me.cntxtGImprimer.Size = New System.Drawing.Size(252, 24)
        Me.cntxtGImprimer.Text = "&Imprimer Attestation"
        Me.cntxtGImprimer.Visible = False
        '
        'cntxtGAperçuChèque
        '
        Me.cntxtGAperçuChèque.Image = CType(resources.GetObject("cntxtGAperçuChèque.Image"), System.Drawing.Image)
        Me.cntxtGAperçuChèque.Name = "cntxtGAperçuChèque"
        Me.cntxtGAperçuChèque.Size = New System.Drawing.Size(252, 24)
        Me.cntxtGAperçuChèque.Text = "&Aperçu Attestation"
        Me.cntxtGAperçuChèque.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtgvDétails, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tblLyPnlSaisies, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 173.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(978, 512)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.lblRégimePaie, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblLabelRégime, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cmbRégimePaie, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(972, 28)
        Me.TableLayoutPanel4.TabIndex = 9
        '
        'lblRégimePaie
        '
        Me.lblRégimePaie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRégimePaie.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRégimePaie.ForeColor = System.Drawing.Color.Blue
        Me.lblRégimePaie.Location = New System.Drawing.Point(352, 0)
        Me.lblRégimePaie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRégimePaie.Name = "lblRégimePaie"
        Me.lblRégimePaie.Size = New System.Drawing.Size(618, 28)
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
        Me.lblLabelRégime.Size = New System.Drawing.Size(196, 28)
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
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 9
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnDupliquer, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnImportDonnées, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnGénérerTexte, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnAnnuler, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnValider, 8, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 455)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(972, 54)
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNumOrdre, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 37)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(972, 34)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'dtgvDétails
        '
        Me.dtgvDétails.AllowUserToAddRows = False
        Me.dtgvDétails.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgvDétails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgvDétails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvDétails.ContextMenuStrip = Me.ContextMenuGrilleChèque
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgvDétails.DefaultCellStyle = DataGridViewCellStyle2
        Me.dtgvDétails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvDétails.Location = New System.Drawing.Point(3, 250)
        Me.dtgvDétails.Name = "dtgvDétails"
        Me.dtgvDétails.ReadOnly = True
        Me.dtgvDétails.Size = New System.Drawing.Size(972, 199)
        Me.dtgvDétails.TabIndex = 8
        '
        'tblLyPnlSaisies
        '
        Me.tblLyPnlSaisies.ColumnCount = 2
        Me.tblLyPnlSaisies.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblLyPnlSaisies.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblLyPnlSaisies.Controls.Add(Me.tblLyPnlDonnéeDurée, 0, 0)
        Me.tblLyPnlSaisies.Controls.Add(Me.tblLyPnlValeurs, 1, 0)
        Me.tblLyPnlSaisies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblLyPnlSaisies.Location = New System.Drawing.Point(3, 77)
        Me.tblLyPnlSaisies.Name = "tblLyPnlSaisies"
        Me.tblLyPnlSaisies.RowCount = 1
        Me.tblLyPnlSaisies.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblLyPnlSaisies.Size = New System.Drawing.Size(972, 167)
        Me.tblLyPnlSaisies.TabIndex = 0
        '
        'tblLyPnlDonnéeDurée
        '
        Me.tblLyPnlDonnéeDurée.ColumnCount = 1
        Me.tblLyPnlDonnéeDurée.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblLyPnlDonnéeDurée.Controls.Add(Me.grpDonnées, 0, 0)
        Me.tblLyPnlDonnéeDurée.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblLyPnlDonnéeDurée.Location = New System.Drawing.Point(3, 3)
        Me.tblLyPnlDonnéeDurée.Name = "tblLyPnlDonnéeDurée"
        Me.tblLyPnlDonnéeDurée.RowCount = 2
        Me.tblLyPnlDonnéeDurée.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 96.57795!))
        Me.tblLyPnlDonnéeDurée.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.422053!))
        Me.tblLyPnlDonnéeDurée.Size = New System.Drawing.Size(557, 161)
        Me.tblLyPnlDonnéeDurée.TabIndex = 1
        Me.tblLyPnlDonnéeDurée.TabStop = True
        '
        'grpDonnées
        '
        Me.grpDonnées.Controls.Add(Me.txtNumInterne)
        Me.grpDonnées.Controls.Add(Me.Label6)
        Me.grpDonnées.Controls.Add(Me.Label4)
        Me.grpDonnées.Controls.Add(Me.txtMatRALRENIAClef)
        Me.grpDonnées.Controls.Add(Me.picBénéficiaireError)
        Me.grpDonnées.Controls.Add(Me.btnRechercheBenef)
        Me.grpDonnées.Controls.Add(Me.txtCIN)
        Me.grpDonnées.Controls.Add(Me.Label5)
        Me.grpDonnées.Controls.Add(Me.txtMatRALRENIANum)
        Me.grpDonnées.Controls.Add(Me.Label3)
        Me.grpDonnées.Controls.Add(Me.txtNomPrenom)
        Me.grpDonnées.Controls.Add(Me.Label2)
        Me.grpDonnées.Controls.Add(Me.picBénéficiairesGood)
        Me.grpDonnées.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDonnées.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDonnées.ForeColor = System.Drawing.Color.Green
        Me.grpDonnées.Location = New System.Drawing.Point(2, 3)
        Me.grpDonnées.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpDonnées.Name = "grpDonnées"
        Me.grpDonnées.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpDonnées.Size = New System.Drawing.Size(553, 149)
        Me.grpDonnées.TabIndex = 0
        Me.grpDonnées.TabStop = False
        Me.grpDonnées.Text = "Données Bénéficiaire :"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(354, 101)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 20)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Num. Interne :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(334, 67)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 20)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "/"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMatRALRENIAClef
        '
        Me.txtMatRALRENIAClef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMatRALRENIAClef.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtMatRALRENIAClef.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatRALRENIAClef.Location = New System.Drawing.Point(354, 63)
        Me.txtMatRALRENIAClef.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtMatRALRENIAClef.MaxLength = 2
        Me.txtMatRALRENIAClef.Name = "txtMatRALRENIAClef"
        Me.txtMatRALRENIAClef.Size = New System.Drawing.Size(39, 27)
        Me.txtMatRALRENIAClef.TabIndex = 2
        Me.txtMatRALRENIAClef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMatRALRENIANum
        '
        Me.txtMatRALRENIANum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMatRALRENIANum.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtMatRALRENIANum.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatRALRENIANum.Location = New System.Drawing.Point(178, 63)
        Me.txtMatRALRENIANum.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtMatRALRENIANum.MaxLength = 8
        Me.txtMatRALRENIANum.Name = "txtMatRALRENIANum"
        Me.txtMatRALRENIANum.Size = New System.Drawing.Size(152, 27)
        Me.txtMatRALRENIANum.TabIndex = 1
        Me.txtMatRALRENIANum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(9, 67)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Mat. RALRENIA Salarié :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(9, 31)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nom et Prénom :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picBénéficiairesGood
        '
        Me.picBénéficiairesGood.Image = CType(resources.GetObject("picBénéficiairesGood.Image"), System.Drawing.Image)
        Me.picBénéficiairesGood.Location = New System.Drawing.Point(178, 67)
        Me.picBénéficiairesGood.Name = "picBénéficiairesGood"
        Me.picBénéficiairesGood.Size = New System.Drawing.Size(26, 23)
        Me.picBénéficiairesGood.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBénéficiairesGood.TabIndex = 43
        Me.picBénéficiairesGood.TabStop = False
        Me.picBénéficiairesGood.Visible = False
        '
        'cntxtMnuTextes
        '
        Me.cntxtMnuTextes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntxtMnuTextes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SélectionnerToutToolStripMenuItem1, Me.CollerToolStripMenuItem, Me.CopierToolStripMenuItem, Me.CouperToolStripMenuItem})
        Me.cntxtMnuTextes.Name = "ContextMenuGrilleChèque"
        Me.cntxtMnuTextes.Size = New System.Drawing.Size(257, 122)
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
        'frmSaisieTrimestre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 512)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSaisieTrimestre"
        Me.grpValeurs.ResumeLayout(False)
        Me.grpValeurs.PerformLayout()
        Me.tblLyPnlValeurs.ResumeLayout(False)
        CType(Me.picBénéficiaireError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuGrilleChèque.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.dtgvDétails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblLyPnlSaisies.ResumeLayout(False)
        Me.tblLyPnlDonnéeDurée.ResumeLayout(False)
        Me.grpDonnées.ResumeLayout(False)
        Me.grpDonnées.PerformLayout()
        CType(Me.picBénéficiairesGood, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cntxtMnuTextes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpValeurs As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBrutTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtBrut2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtBrut1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnRechercheBenef As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tblLyPnlValeurs As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picBénéficiaireError As System.Windows.Forms.PictureBox
    Friend WithEvents txtCIN As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnImportDonnées As System.Windows.Forms.Button
    Friend WithEvents btnGénérerTexte As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents txtNumOrdre As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SélectionnerToutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtGEditer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cntxtGSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuGrilleChèque As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cntxtGImprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtGAperçuChèque As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dtgvDétails As System.Windows.Forms.DataGridView
    Friend WithEvents tblLyPnlSaisies As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblLyPnlDonnéeDurée As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grpDonnées As System.Windows.Forms.GroupBox
    Friend WithEvents txtMatRALRENIANum As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNomPrenom As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents picBénéficiairesGood As System.Windows.Forms.PictureBox
    Friend WithEvents txtMatRALRENIAClef As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBrut3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNumInterne As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblLabelRégime As System.Windows.Forms.Label
    Friend WithEvents cmbRégimePaie As System.Windows.Forms.ComboBox
    Friend WithEvents lblRégimePaie As System.Windows.Forms.Label
    Friend WithEvents btnDupliquer As System.Windows.Forms.Button
    Friend WithEvents cntxtMnuTextes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SélectionnerToutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
