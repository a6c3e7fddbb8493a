<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDupliquer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDupliquer))
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel()
        Me.chkImporterSansMontants = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnValider = New System.Windows.Forms.Button()
        Me.chkSupprimerAnciennes = New System.Windows.Forms.CheckBox()
        Me.tblyPnlLigneTrimestre = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbExerciceSource = New System.Windows.Forms.ComboBox()
        Me.cmbTrimestreSource = New System.Windows.Forms.ComboBox()
        Me.lblTrimestreSource = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.tblyPnlLigneTrimestre.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.chkImporterSansMontants, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.TableLayoutPanel3, 0, 4)
        Me.tblyPnlGlobal.Controls.Add(Me.chkSupprimerAnciennes, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlLigneTrimestre, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.ProgressBar1, 0, 3)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.MinimumSize = New System.Drawing.Size(0, 210)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 5
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(584, 221)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'chkImporterSansMontants
        '
        Me.chkImporterSansMontants.AutoSize = True
        Me.chkImporterSansMontants.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkImporterSansMontants.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImporterSansMontants.ForeColor = System.Drawing.Color.Blue
        Me.chkImporterSansMontants.Location = New System.Drawing.Point(3, 77)
        Me.chkImporterSansMontants.Name = "chkImporterSansMontants"
        Me.chkImporterSansMontants.Size = New System.Drawing.Size(578, 28)
        Me.chkImporterSansMontants.TabIndex = 7
        Me.chkImporterSansMontants.Text = "&Importer sans les montants"
        Me.chkImporterSansMontants.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnAnnuler, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnValider, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 164)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(578, 54)
        Me.TableLayoutPanel3.TabIndex = 5
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(336, 3)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(114, 48)
        Me.btnAnnuler.TabIndex = 12
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(461, 3)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(114, 48)
        Me.btnValider.TabIndex = 9
        Me.btnValider.Text = "&Importer"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'chkSupprimerAnciennes
        '
        Me.chkSupprimerAnciennes.AutoSize = True
        Me.chkSupprimerAnciennes.Checked = True
        Me.chkSupprimerAnciennes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSupprimerAnciennes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSupprimerAnciennes.Enabled = False
        Me.chkSupprimerAnciennes.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSupprimerAnciennes.ForeColor = System.Drawing.Color.Blue
        Me.chkSupprimerAnciennes.Location = New System.Drawing.Point(3, 37)
        Me.chkSupprimerAnciennes.Name = "chkSupprimerAnciennes"
        Me.chkSupprimerAnciennes.Size = New System.Drawing.Size(578, 34)
        Me.chkSupprimerAnciennes.TabIndex = 6
        Me.chkSupprimerAnciennes.Text = "&Supprimer la saisie déjà faite sur le trimestre destination"
        Me.chkSupprimerAnciennes.UseVisualStyleBackColor = True
        '
        'tblyPnlLigneTrimestre
        '
        Me.tblyPnlLigneTrimestre.ColumnCount = 3
        Me.tblyPnlLigneTrimestre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneTrimestre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigneTrimestre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlLigneTrimestre.Controls.Add(Me.cmbExerciceSource, 1, 0)
        Me.tblyPnlLigneTrimestre.Controls.Add(Me.cmbTrimestreSource, 2, 0)
        Me.tblyPnlLigneTrimestre.Controls.Add(Me.lblTrimestreSource, 0, 0)
        Me.tblyPnlLigneTrimestre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlLigneTrimestre.Location = New System.Drawing.Point(3, 3)
        Me.tblyPnlLigneTrimestre.Name = "tblyPnlLigneTrimestre"
        Me.tblyPnlLigneTrimestre.RowCount = 1
        Me.tblyPnlLigneTrimestre.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlLigneTrimestre.Size = New System.Drawing.Size(578, 28)
        Me.tblyPnlLigneTrimestre.TabIndex = 8
        '
        'cmbExerciceSource
        '
        Me.cmbExerciceSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExerciceSource.FormattingEnabled = True
        Me.cmbExerciceSource.Location = New System.Drawing.Point(341, 3)
        Me.cmbExerciceSource.Name = "cmbExerciceSource"
        Me.cmbExerciceSource.Size = New System.Drawing.Size(114, 21)
        Me.cmbExerciceSource.TabIndex = 0
        '
        'cmbTrimestreSource
        '
        Me.cmbTrimestreSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrimestreSource.FormattingEnabled = True
        Me.cmbTrimestreSource.Items.AddRange(New Object() {"T1", "T2", "T3", "T4"})
        Me.cmbTrimestreSource.Location = New System.Drawing.Point(461, 3)
        Me.cmbTrimestreSource.Name = "cmbTrimestreSource"
        Me.cmbTrimestreSource.Size = New System.Drawing.Size(114, 21)
        Me.cmbTrimestreSource.TabIndex = 1
        '
        'lblTrimestreSource
        '
        Me.lblTrimestreSource.AutoSize = True
        Me.lblTrimestreSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTrimestreSource.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrimestreSource.ForeColor = System.Drawing.Color.Blue
        Me.lblTrimestreSource.Location = New System.Drawing.Point(3, 0)
        Me.lblTrimestreSource.Name = "lblTrimestreSource"
        Me.lblTrimestreSource.Size = New System.Drawing.Size(332, 28)
        Me.lblTrimestreSource.TabIndex = 2
        Me.lblTrimestreSource.Text = "Choisissez le trimestre source :"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 111)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(578, 47)
        Me.ProgressBar1.TabIndex = 9
        '
        'frmDupliquer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 221)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(600, 315)
        Me.MinimumSize = New System.Drawing.Size(480, 260)
        Me.Name = "frmDupliquer"
        Me.Text = "Dupliquer les données d'un trimestre"
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlGlobal.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.tblyPnlLigneTrimestre.ResumeLayout(False)
        Me.tblyPnlLigneTrimestre.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents chkSupprimerAnciennes As System.Windows.Forms.CheckBox
    Friend WithEvents chkImporterSansMontants As System.Windows.Forms.CheckBox
    Friend WithEvents tblyPnlLigneTrimestre As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbExerciceSource As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTrimestreSource As System.Windows.Forms.ComboBox
    Friend WithEvents lblTrimestreSource As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
