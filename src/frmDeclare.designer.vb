<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeclare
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeclare))
        Me.ContextMenuGrilleChèque = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cntxtGEditer = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntxtGSupprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SélectionnerToutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel()
        Me.tblyPnlLigne04 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPourcentage2 = New System.Windows.Forms.Label()
        Me.txtTauxAccident = New System.Windows.Forms.TextBox()
        Me.lblTauxAccident = New System.Windows.Forms.Label()
        Me.tblyPnlLigne01 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRégimeID = New System.Windows.Forms.TextBox()
        Me.lblRégimeID = New System.Windows.Forms.Label()
        Me.tblyPnlLigne03 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPourcentage1 = New System.Windows.Forms.Label()
        Me.txtTauxSécurité = New System.Windows.Forms.TextBox()
        Me.lblTauxSécurité = New System.Windows.Forms.Label()
        Me.tblyPnlLigneBoutons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnValider = New System.Windows.Forms.Button()
        Me.dtgvListeChoix = New System.Windows.Forms.DataGridView()
        Me.tblyPnlLigne02 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRégimeLibellé = New System.Windows.Forms.TextBox()
        Me.lblRégimeLibellé = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCodeExploit = New System.Windows.Forms.TextBox()
        Me.ContextMenuGrilleChèque.SuspendLayout()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.tblyPnlLigne04.SuspendLayout()
        Me.tblyPnlLigne01.SuspendLayout()
        Me.tblyPnlLigne03.SuspendLayout()
        Me.tblyPnlLigneBoutons.SuspendLayout()
        CType(Me.dtgvListeChoix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblyPnlLigne02.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuGrilleChèque
        '
        Me.ContextMenuGrilleChèque.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuGrilleChèque.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cntxtGEditer, Me.cntxtGSupprimer, Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.SélectionnerToutToolStripMenuItem})
        Me.ContextMenuGrilleChèque.Name = "ContextMenuGrilleChèque"
        Me.ContextMenuGrilleChèque.Size = New System.Drawing.Size(253, 88)
        '
        'cntxtGEditer
        '
        Me.cntxtGEditer.Image = CType(resources.GetObject("cntxtGEditer.Image"), System.Drawing.Image)
        Me.cntxtGEditer.Name = "cntxtGEditer"
        Me.cntxtGEditer.Size = New System.Drawing.Size(252, 24)
        Me.cntxtGEditer.Text = "Editer"
        '
        'cntxtGSupprimer
        '
        Me.cntxtGSupprimer.Image = CType(resources.GetObject("cntxtGSupprimer.Image"), System.Drawing.Image)
        Me.cntxtGSupprimer.Name = "cntxtGSupprimer"
        Me.cntxtGSupprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.cntxtGSupprimer.Size = New System.Drawing.Size(252, 24)
        Me.cntxtGSupprimer.Text = "Supprimer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(249, 6)
        Me.ToolStripSeparator1.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(249, 6)
        '
        'SélectionnerToutToolStripMenuItem
        '
        Me.SélectionnerToutToolStripMenuItem.Name = "SélectionnerToutToolStripMenuItem"
        Me.SélectionnerToutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SélectionnerToutToolStripMenuItem.Size = New System.Drawing.Size(252, 24)
        Me.SélectionnerToutToolStripMenuItem.Text = "&Sélectionner tout"
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigne01, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigne02, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigne03, 0, 2)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigne04, 0, 3)
        Me.tblyPnlGlobal.Controls.Add(Me.dtgvListeChoix, 0, 4)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigneBoutons, 0, 5)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 6
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(484, 520)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'tblyPnlLigne04
        '
        Me.tblyPnlLigne04.ColumnCount = 3
        Me.tblyPnlLigne04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblyPnlLigne04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigne04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigne04.Controls.Add(Me.lblPourcentage2, 0, 0)
        Me.tblyPnlLigne04.Controls.Add(Me.txtTauxAccident, 0, 0)
        Me.tblyPnlLigne04.Controls.Add(Me.lblTauxAccident, 0, 0)
        Me.tblyPnlLigne04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigne04.Location = New System.Drawing.Point(3, 123)
        Me.tblyPnlLigne04.Name = "tblyPnlLigne04"
        Me.tblyPnlLigne04.RowCount = 1
        Me.tblyPnlLigne04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigne04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlLigne04.Size = New System.Drawing.Size(478, 34)
        Me.tblyPnlLigne04.TabIndex = 4
        '
        'lblPourcentage2
        '
        Me.lblPourcentage2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPourcentage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPourcentage2.ForeColor = System.Drawing.Color.Blue
        Me.lblPourcentage2.Location = New System.Drawing.Point(262, 0)
        Me.lblPourcentage2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPourcentage2.Name = "lblPourcentage2"
        Me.lblPourcentage2.Size = New System.Drawing.Size(214, 34)
        Me.lblPourcentage2.TabIndex = 23
        Me.lblPourcentage2.Text = "%"
        Me.lblPourcentage2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTauxAccident
        '
        Me.txtTauxAccident.BackColor = System.Drawing.Color.White
        Me.txtTauxAccident.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTauxAccident.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTauxAccident.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTauxAccident.Location = New System.Drawing.Point(143, 3)
        Me.txtTauxAccident.MaxLength = 12
        Me.txtTauxAccident.Multiline = True
        Me.txtTauxAccident.Name = "txtTauxAccident"
        Me.txtTauxAccident.Size = New System.Drawing.Size(114, 28)
        Me.txtTauxAccident.TabIndex = 3
        Me.txtTauxAccident.Text = "0"
        Me.txtTauxAccident.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTauxAccident
        '
        Me.lblTauxAccident.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTauxAccident.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTauxAccident.ForeColor = System.Drawing.Color.Blue
        Me.lblTauxAccident.Location = New System.Drawing.Point(2, 0)
        Me.lblTauxAccident.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTauxAccident.Name = "lblTauxAccident"
        Me.lblTauxAccident.Size = New System.Drawing.Size(136, 34)
        Me.lblTauxAccident.TabIndex = 3
        Me.lblTauxAccident.Text = "Taux Accident :"
        Me.lblTauxAccident.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlLigne01
        '
        Me.tblyPnlLigne01.ColumnCount = 4
        Me.tblyPnlLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblyPnlLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigne01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tblyPnlLigne01.Controls.Add(Me.txtCodeExploit, 3, 0)
        Me.tblyPnlLigne01.Controls.Add(Me.txtRégimeID, 0, 0)
        Me.tblyPnlLigne01.Controls.Add(Me.lblRégimeID, 0, 0)
        Me.tblyPnlLigne01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigne01.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlLigne01.Name = "tblyPnlLigne01"
        Me.tblyPnlLigne01.RowCount = 1
        Me.tblyPnlLigne01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigne01.Size = New System.Drawing.Size(478, 34)
        Me.tblyPnlLigne01.TabIndex = 1
        '
        'txtRégimeID
        '
        Me.txtRégimeID.BackColor = System.Drawing.Color.White
        Me.txtRégimeID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRégimeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRégimeID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRégimeID.Location = New System.Drawing.Point(143, 3)
        Me.txtRégimeID.MaxLength = 6
        Me.txtRégimeID.Multiline = True
        Me.txtRégimeID.Name = "txtRégimeID"
        Me.txtRégimeID.Size = New System.Drawing.Size(114, 28)
        Me.txtRégimeID.TabIndex = 0
        Me.txtRégimeID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRégimeID
        '
        Me.lblRégimeID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRégimeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRégimeID.ForeColor = System.Drawing.Color.Blue
        Me.lblRégimeID.Location = New System.Drawing.Point(2, 0)
        Me.lblRégimeID.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRégimeID.Name = "lblRégimeID"
        Me.lblRégimeID.Size = New System.Drawing.Size(136, 34)
        Me.lblRégimeID.TabIndex = 3
        Me.lblRégimeID.Text = "Régime ID :"
        Me.lblRégimeID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlLigne03
        '
        Me.tblyPnlLigne03.ColumnCount = 3
        Me.tblyPnlLigne03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblyPnlLigne03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigne03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigne03.Controls.Add(Me.lblPourcentage1, 0, 0)
        Me.tblyPnlLigne03.Controls.Add(Me.txtTauxSécurité, 0, 0)
        Me.tblyPnlLigne03.Controls.Add(Me.lblTauxSécurité, 0, 0)
        Me.tblyPnlLigne03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigne03.Location = New System.Drawing.Point(3, 83)
        Me.tblyPnlLigne03.Name = "tblyPnlLigne03"
        Me.tblyPnlLigne03.RowCount = 1
        Me.tblyPnlLigne03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigne03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlLigne03.Size = New System.Drawing.Size(478, 34)
        Me.tblyPnlLigne03.TabIndex = 3
        '
        'lblPourcentage1
        '
        Me.lblPourcentage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPourcentage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPourcentage1.ForeColor = System.Drawing.Color.Blue
        Me.lblPourcentage1.Location = New System.Drawing.Point(262, 0)
        Me.lblPourcentage1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPourcentage1.Name = "lblPourcentage1"
        Me.lblPourcentage1.Size = New System.Drawing.Size(214, 34)
        Me.lblPourcentage1.TabIndex = 23
        Me.lblPourcentage1.Text = "%"
        Me.lblPourcentage1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTauxSécurité
        '
        Me.txtTauxSécurité.BackColor = System.Drawing.Color.White
        Me.txtTauxSécurité.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTauxSécurité.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTauxSécurité.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTauxSécurité.Location = New System.Drawing.Point(143, 3)
        Me.txtTauxSécurité.MaxLength = 12
        Me.txtTauxSécurité.Multiline = True
        Me.txtTauxSécurité.Name = "txtTauxSécurité"
        Me.txtTauxSécurité.Size = New System.Drawing.Size(114, 28)
        Me.txtTauxSécurité.TabIndex = 2
        Me.txtTauxSécurité.Text = "0"
        Me.txtTauxSécurité.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTauxSécurité
        '
        Me.lblTauxSécurité.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTauxSécurité.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTauxSécurité.ForeColor = System.Drawing.Color.Blue
        Me.lblTauxSécurité.Location = New System.Drawing.Point(2, 0)
        Me.lblTauxSécurité.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTauxSécurité.Name = "lblTauxSécurité"
        Me.lblTauxSécurité.Size = New System.Drawing.Size(136, 34)
        Me.lblTauxSécurité.TabIndex = 3
        Me.lblTauxSécurité.Text = "Taux Sécurité :"
        Me.lblTauxSécurité.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tblyPnlLigneBoutons
        '
        Me.tblyPnlLigneBoutons.ColumnCount = 3
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigneBoutons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigneBoutons.Controls.Add(Me.btnAnnuler, 1, 0)
        Me.tblyPnlLigneBoutons.Controls.Add(Me.btnValider, 2, 0)
        Me.tblyPnlLigneBoutons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigneBoutons.Location = New System.Drawing.Point(3, 463)
        Me.tblyPnlLigneBoutons.Name = "tblyPnlLigneBoutons"
        Me.tblyPnlLigneBoutons.RowCount = 1
        Me.tblyPnlLigneBoutons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneBoutons.Size = New System.Drawing.Size(478, 54)
        Me.tblyPnlLigneBoutons.TabIndex = 5
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(242, 5)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(112, 44)
        Me.btnAnnuler.TabIndex = 5
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(362, 5)
        Me.btnValider.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(112, 44)
        Me.btnValider.TabIndex = 4
        Me.btnValider.Text = "&Valider"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'dtgvListeChoix
        '
        Me.dtgvListeChoix.AllowUserToAddRows = False
        Me.dtgvListeChoix.AllowUserToDeleteRows = False
        Me.dtgvListeChoix.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgvListeChoix.ContextMenuStrip = Me.ContextMenuGrilleChèque
        Me.dtgvListeChoix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgvListeChoix.Location = New System.Drawing.Point(3, 163)
        Me.dtgvListeChoix.Name = "dtgvListeChoix"
        Me.dtgvListeChoix.ReadOnly = True
        Me.dtgvListeChoix.Size = New System.Drawing.Size(478, 294)
        Me.dtgvListeChoix.TabIndex = 6
        '
        'tblyPnlLigne02
        '
        Me.tblyPnlLigne02.ColumnCount = 3
        Me.tblyPnlLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblyPnlLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigne02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigne02.Controls.Add(Me.txtRégimeLibellé, 0, 0)
        Me.tblyPnlLigne02.Controls.Add(Me.lblRégimeLibellé, 0, 0)
        Me.tblyPnlLigne02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigne02.Location = New System.Drawing.Point(3, 43)
        Me.tblyPnlLigne02.Name = "tblyPnlLigne02"
        Me.tblyPnlLigne02.RowCount = 1
        Me.tblyPnlLigne02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigne02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlLigne02.Size = New System.Drawing.Size(478, 34)
        Me.tblyPnlLigne02.TabIndex = 2
        '
        'txtRégimeLibellé
        '
        Me.txtRégimeLibellé.BackColor = System.Drawing.Color.White
        Me.tblyPnlLigne02.SetColumnSpan(Me.txtRégimeLibellé, 2)
        Me.txtRégimeLibellé.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRégimeLibellé.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRégimeLibellé.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRégimeLibellé.Location = New System.Drawing.Point(143, 3)
        Me.txtRégimeLibellé.MaxLength = 30
        Me.txtRégimeLibellé.Multiline = True
        Me.txtRégimeLibellé.Name = "txtRégimeLibellé"
        Me.txtRégimeLibellé.Size = New System.Drawing.Size(332, 28)
        Me.txtRégimeLibellé.TabIndex = 1
        Me.txtRégimeLibellé.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRégimeLibellé
        '
        Me.lblRégimeLibellé.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRégimeLibellé.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRégimeLibellé.ForeColor = System.Drawing.Color.Blue
        Me.lblRégimeLibellé.Location = New System.Drawing.Point(2, 0)
        Me.lblRégimeLibellé.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRégimeLibellé.Name = "lblRégimeLibellé"
        Me.lblRégimeLibellé.Size = New System.Drawing.Size(136, 34)
        Me.lblRégimeLibellé.TabIndex = 3
        Me.lblRégimeLibellé.Text = "Libellé :"
        Me.lblRégimeLibellé.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TextBox2, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.SetColumnSpan(Me.TextBox2, 2)
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Blue
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.MaxLength = 12
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(254, 94)
        Me.TextBox2.TabIndex = 22
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(2, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 29)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Libellé :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodeExploit
        '
        Me.txtCodeExploit.BackColor = System.Drawing.Color.White
        Me.txtCodeExploit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodeExploit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodeExploit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCodeExploit.Location = New System.Drawing.Point(381, 3)
        Me.txtCodeExploit.MaxLength = 6
        Me.txtCodeExploit.Multiline = True
        Me.txtCodeExploit.Name = "txtCodeExploit"
        Me.txtCodeExploit.Size = New System.Drawing.Size(94, 28)
        Me.txtCodeExploit.TabIndex = 1
        Me.txtCodeExploit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmDeclare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 520)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(500, 39)
        Me.Name = "frmDeclare"
        Me.Text = "Liste des Régimes de Paie"
        Me.ContextMenuGrilleChèque.ResumeLayout(False)
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlLigne04.ResumeLayout(False)
        Me.tblyPnlLigne04.PerformLayout()
        Me.tblyPnlLigne01.ResumeLayout(False)
        Me.tblyPnlLigne01.PerformLayout()
        Me.tblyPnlLigne03.ResumeLayout(False)
        Me.tblyPnlLigne03.PerformLayout()
        Me.tblyPnlLigneBoutons.ResumeLayout(False)
        CType(Me.dtgvListeChoix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblyPnlLigne02.ResumeLayout(False)
        Me.tblyPnlLigne02.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuGrilleChèque As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cntxtGEditer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtGSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SélectionnerToutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dtgvListeChoix As System.Windows.Forms.DataGridView
    Friend WithEvents tblyPnlLigneBoutons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents tblyPnlLigne01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblRégimeID As System.Windows.Forms.Label
    Friend WithEvents txtRégimeID As System.Windows.Forms.TextBox
    Friend WithEvents tblyPnlLigne02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtRégimeLibellé As System.Windows.Forms.TextBox
    Friend WithEvents lblRégimeLibellé As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tblyPnlLigne03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtTauxSécurité As System.Windows.Forms.TextBox
    Friend WithEvents lblTauxSécurité As System.Windows.Forms.Label
    Friend WithEvents lblPourcentage1 As System.Windows.Forms.Label
    Friend WithEvents tblyPnlLigne04 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPourcentage2 As System.Windows.Forms.Label
    Friend WithEvents txtTauxAccident As System.Windows.Forms.TextBox
    Friend WithEvents lblTauxAccident As System.Windows.Forms.Label
    Friend WithEvents txtCodeExploit As System.Windows.Forms.TextBox
End Class
