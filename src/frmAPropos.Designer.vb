<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAPropos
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAPropos))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbMatricule = New System.Windows.Forms.ComboBox
        Me.cmbCodeTVA = New System.Windows.Forms.ComboBox
        Me.cmbCodeCatégorie = New System.Windows.Forms.ComboBox
        Me.txtEtabSecondaire = New System.Windows.Forms.TextBox
        Me.cntxtMnuTextes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SélectionnerToutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CouperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtMF = New System.Windows.Forms.TextBox
        Me.picBénéficiairesGood = New System.Windows.Forms.PictureBox
        Me.picBénéficiaireError = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtAdresse = New System.Windows.Forms.TextBox
        Me.txtActivité = New System.Windows.Forms.TextBox
        Me.txtCodeExploitation = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtClef = New System.Windows.Forms.TextBox
        Me.picLogoSociété = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCodeSociété = New System.Windows.Forms.TextBox
        Me.btnParcourir = New System.Windows.Forms.Button
        Me.txtRaisonSociale = New System.Windows.Forms.TextBox
        Me.txtMatriculeRALRENIA = New System.Windows.Forms.TextBox
        Me.btnValider = New System.Windows.Forms.Button
        Me.btnAnnuler = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.cntxtMnuTextes.SuspendLayout()
        CType(Me.picBénéficiairesGood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBénéficiaireError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoSociété, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 16
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbMatricule, 9, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCodeTVA, 10, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbCodeCatégorie, 12, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEtabSecondaire, 14, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMF, 5, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.picBénéficiairesGood, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.picBénéficiaireError, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtAdresse, 5, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtActivité, 5, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCodeExploitation, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtClef, 10, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.picLogoSociété, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCodeSociété, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnParcourir, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRaisonSociale, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMatriculeRALRENIA, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnValider, 10, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAnnuler, 5, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 9, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 14
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(639, 265)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label5
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label5, 3)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(147, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 30)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "Activité :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMatricule
        '
        Me.cmbMatricule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbMatricule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMatricule.FormattingEnabled = True
        Me.cmbMatricule.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "J", "K", "L", "M", "N", "P", "Q", "R", "S", "T", "V", "W", "X", "Y", "Z"})
        Me.cmbMatricule.Location = New System.Drawing.Point(405, 177)
        Me.cmbMatricule.Name = "cmbMatricule"
        Me.cmbMatricule.Size = New System.Drawing.Size(49, 28)
        Me.cmbMatricule.TabIndex = 7
        '
        'cmbCodeTVA
        '
        Me.cmbCodeTVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCodeTVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodeTVA.FormattingEnabled = True
        Me.cmbCodeTVA.Items.AddRange(New Object() {"A", "P", "B", "D", "N"})
        Me.cmbCodeTVA.Location = New System.Drawing.Point(460, 177)
        Me.cmbCodeTVA.Name = "cmbCodeTVA"
        Me.cmbCodeTVA.Size = New System.Drawing.Size(49, 28)
        Me.cmbCodeTVA.TabIndex = 8
        '
        'cmbCodeCatégorie
        '
        Me.cmbCodeCatégorie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCodeCatégorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodeCatégorie.FormattingEnabled = True
        Me.cmbCodeCatégorie.Items.AddRange(New Object() {"M", "P", "C", "N", "E"})
        Me.cmbCodeCatégorie.Location = New System.Drawing.Point(519, 177)
        Me.cmbCodeCatégorie.Name = "cmbCodeCatégorie"
        Me.cmbCodeCatégorie.Size = New System.Drawing.Size(49, 28)
        Me.cmbCodeCatégorie.TabIndex = 9
        '
        'txtEtabSecondaire
        '
        Me.txtEtabSecondaire.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEtabSecondaire.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtEtabSecondaire.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEtabSecondaire.Location = New System.Drawing.Point(578, 177)
        Me.txtEtabSecondaire.MaxLength = 3
        Me.txtEtabSecondaire.Name = "txtEtabSecondaire"
        Me.txtEtabSecondaire.Size = New System.Drawing.Size(54, 26)
        Me.txtEtabSecondaire.TabIndex = 10
        Me.txtEtabSecondaire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'txtMF
        '
        Me.txtMF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtMF, 4)
        Me.txtMF.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtMF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMF.Location = New System.Drawing.Point(297, 177)
        Me.txtMF.MaxLength = 7
        Me.txtMF.Name = "txtMF"
        Me.txtMF.Size = New System.Drawing.Size(102, 26)
        Me.txtMF.TabIndex = 6
        Me.txtMF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picBénéficiairesGood
        '
        Me.picBénéficiairesGood.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picBénéficiairesGood.Image = CType(resources.GetObject("picBénéficiairesGood.Image"), System.Drawing.Image)
        Me.picBénéficiairesGood.Location = New System.Drawing.Point(265, 177)
        Me.picBénéficiairesGood.Name = "picBénéficiairesGood"
        Me.picBénéficiairesGood.Size = New System.Drawing.Size(26, 23)
        Me.picBénéficiairesGood.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBénéficiairesGood.TabIndex = 58
        Me.picBénéficiairesGood.TabStop = False
        Me.picBénéficiairesGood.Visible = False
        '
        'picBénéficiaireError
        '
        Me.picBénéficiaireError.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picBénéficiaireError.Image = CType(resources.GetObject("picBénéficiaireError.Image"), System.Drawing.Image)
        Me.picBénéficiaireError.Location = New System.Drawing.Point(225, 177)
        Me.picBénéficiaireError.Name = "picBénéficiaireError"
        Me.picBénéficiaireError.Size = New System.Drawing.Size(26, 23)
        Me.picBénéficiaireError.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBénéficiaireError.TabIndex = 57
        Me.picBénéficiaireError.TabStop = False
        '
        'Label6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 3)
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(147, 106)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 30)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Adresse :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAdresse
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtAdresse, 10)
        Me.txtAdresse.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtAdresse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAdresse.Location = New System.Drawing.Point(297, 109)
        Me.txtAdresse.MaxLength = 40
        Me.txtAdresse.Name = "txtAdresse"
        Me.txtAdresse.Size = New System.Drawing.Size(335, 26)
        Me.txtAdresse.TabIndex = 4
        '
        'txtActivité
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtActivité, 10)
        Me.txtActivité.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtActivité.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtActivité.Location = New System.Drawing.Point(297, 143)
        Me.txtActivité.MaxLength = 40
        Me.txtActivité.Name = "txtActivité"
        Me.txtActivité.Size = New System.Drawing.Size(335, 26)
        Me.txtActivité.TabIndex = 5
        '
        'txtCodeExploitation
        '
        Me.txtCodeExploitation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtCodeExploitation, 4)
        Me.txtCodeExploitation.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtCodeExploitation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodeExploitation.Location = New System.Drawing.Point(297, 75)
        Me.txtCodeExploitation.MaxLength = 4
        Me.txtCodeExploitation.Name = "txtCodeExploitation"
        Me.txtCodeExploitation.Size = New System.Drawing.Size(102, 26)
        Me.txtCodeExploitation.TabIndex = 3
        Me.txtCodeExploitation.Text = "0000"
        Me.txtCodeExploitation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 3)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(147, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 30)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Code d'Exploitation :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtClef
        '
        Me.txtClef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtClef, 2)
        Me.txtClef.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtClef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtClef.Location = New System.Drawing.Point(460, 41)
        Me.txtClef.MaxLength = 2
        Me.txtClef.Name = "txtClef"
        Me.txtClef.Size = New System.Drawing.Size(53, 26)
        Me.txtClef.TabIndex = 2
        Me.txtClef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picLogoSociété
        '
        Me.picLogoSociété.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picLogoSociété.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picLogoSociété.Image = CType(resources.GetObject("picLogoSociété.Image"), System.Drawing.Image)
        Me.picLogoSociété.Location = New System.Drawing.Point(7, 75)
        Me.picLogoSociété.Name = "picLogoSociété"
        Me.TableLayoutPanel1.SetRowSpan(Me.picLogoSociété, 8)
        Me.picLogoSociété.Size = New System.Drawing.Size(134, 183)
        Me.picLogoSociété.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogoSociété.TabIndex = 49
        Me.picLogoSociété.TabStop = False
        '
        'Label2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 3)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(147, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 30)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Matricule RALRENIA :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodeSociété
        '
        Me.txtCodeSociété.BackColor = System.Drawing.Color.White
        Me.txtCodeSociété.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodeSociété.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodeSociété.ForeColor = System.Drawing.Color.Blue
        Me.txtCodeSociété.Location = New System.Drawing.Point(7, 7)
        Me.txtCodeSociété.Name = "txtCodeSociété"
        Me.txtCodeSociété.ReadOnly = True
        Me.txtCodeSociété.Size = New System.Drawing.Size(134, 26)
        Me.txtCodeSociété.TabIndex = 0
        Me.txtCodeSociété.TabStop = False
        Me.txtCodeSociété.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnParcourir
        '
        Me.btnParcourir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnParcourir.Location = New System.Drawing.Point(7, 37)
        Me.btnParcourir.Name = "btnParcourir"
        Me.TableLayoutPanel1.SetRowSpan(Me.btnParcourir, 2)
        Me.btnParcourir.Size = New System.Drawing.Size(134, 28)
        Me.btnParcourir.TabIndex = 11
        Me.btnParcourir.Text = "&Logo"
        Me.ToolTip1.SetToolTip(Me.btnParcourir, "Cliquez si vous disposez d'un logo ... Il sera affiché sur les états par la suite.")
        Me.btnParcourir.UseVisualStyleBackColor = True
        '
        'txtRaisonSociale
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtRaisonSociale, 10)
        Me.txtRaisonSociale.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtRaisonSociale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRaisonSociale.Location = New System.Drawing.Point(297, 7)
        Me.txtRaisonSociale.MaxLength = 40
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.Size = New System.Drawing.Size(335, 26)
        Me.txtRaisonSociale.TabIndex = 0
        '
        'txtMatriculeRALRENIA
        '
        Me.txtMatriculeRALRENIA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtMatriculeRALRENIA, 4)
        Me.txtMatriculeRALRENIA.ContextMenuStrip = Me.cntxtMnuTextes
        Me.txtMatriculeRALRENIA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMatriculeRALRENIA.Location = New System.Drawing.Point(297, 41)
        Me.txtMatriculeRALRENIA.MaxLength = 8
        Me.txtMatriculeRALRENIA.Name = "txtMatriculeRALRENIA"
        Me.txtMatriculeRALRENIA.Size = New System.Drawing.Size(102, 26)
        Me.txtMatriculeRALRENIA.TabIndex = 1
        Me.txtMatriculeRALRENIA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnValider
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnValider, 5)
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Location = New System.Drawing.Point(460, 207)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(172, 51)
        Me.btnValider.TabIndex = 12
        Me.btnValider.Text = "&Valider"
        Me.ToolTip1.SetToolTip(Me.btnValider, "Validation / Modification")
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnAnnuler, 5)
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Location = New System.Drawing.Point(297, 207)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(157, 51)
        Me.btnAnnuler.TabIndex = 13
        Me.btnAnnuler.Text = "&Quitter"
        Me.ToolTip1.SetToolTip(Me.btnAnnuler, "Annuler / Quitter")
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 3)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(147, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 30)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Raison :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(405, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 30)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "/"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "ObteRio"
        '
        'frmAPropos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 265)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(630, 39)
        Me.Name = "frmAPropos"
        Me.Text = "Données Employeur"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.cntxtMnuTextes.ResumeLayout(False)
        CType(Me.picBénéficiairesGood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBénéficiaireError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoSociété, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtCodeSociété As System.Windows.Forms.TextBox
    Friend WithEvents btnParcourir As System.Windows.Forms.Button
    Friend WithEvents txtRaisonSociale As System.Windows.Forms.TextBox
    Friend WithEvents txtMatriculeRALRENIA As System.Windows.Forms.TextBox
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents picLogoSociété As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtClef As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCodeExploitation As System.Windows.Forms.TextBox
    Friend WithEvents txtActivité As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAdresse As System.Windows.Forms.TextBox
    Friend WithEvents txtMF As System.Windows.Forms.TextBox
    Friend WithEvents picBénéficiairesGood As System.Windows.Forms.PictureBox
    Friend WithEvents picBénéficiaireError As System.Windows.Forms.PictureBox
    Friend WithEvents cmbCodeTVA As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCodeCatégorie As System.Windows.Forms.ComboBox
    Friend WithEvents txtEtabSecondaire As System.Windows.Forms.TextBox
    Friend WithEvents cmbMatricule As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cntxtMnuTextes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SélectionnerToutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
