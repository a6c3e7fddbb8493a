<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSauvegarde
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSauvegarde))
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblDossier = New System.Windows.Forms.Label()
        Me.tblyPnlDossier = New System.Windows.Forms.TableLayoutPanel()
        Me.txtDossier = New System.Windows.Forms.TextBox()
        Me.btnParcourir = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnValider = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.tblyPnlDossier.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.lblMessage, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.lblDossier, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlDossier, 0, 2)
        Me.tblyPnlGlobal.Controls.Add(Me.TableLayoutPanel3, 0, 4)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 5
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(584, 221)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'lblMessage
        '
        Me.lblMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Blue
        Me.lblMessage.Location = New System.Drawing.Point(3, 0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(578, 60)
        Me.lblMessage.TabIndex = 3
        Me.lblMessage.Text = "La base de données sera copiée dans le dossier choisi, sous un nom daté."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDossier
        '
        Me.lblDossier.AutoSize = True
        Me.lblDossier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDossier.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDossier.ForeColor = System.Drawing.Color.Blue
        Me.lblDossier.Location = New System.Drawing.Point(3, 60)
        Me.lblDossier.Name = "lblDossier"
        Me.lblDossier.Size = New System.Drawing.Size(578, 34)
        Me.lblDossier.TabIndex = 0
        Me.lblDossier.Text = "&Dossier de sauvegarde :"
        Me.lblDossier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tblyPnlDossier
        '
        Me.tblyPnlDossier.ColumnCount = 2
        Me.tblyPnlDossier.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlDossier.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlDossier.Controls.Add(Me.txtDossier, 0, 0)
        Me.tblyPnlDossier.Controls.Add(Me.btnParcourir, 1, 0)
        Me.tblyPnlDossier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlDossier.Location = New System.Drawing.Point(3, 97)
        Me.tblyPnlDossier.Name = "tblyPnlDossier"
        Me.tblyPnlDossier.RowCount = 1
        Me.tblyPnlDossier.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlDossier.Size = New System.Drawing.Size(578, 34)
        Me.tblyPnlDossier.TabIndex = 1
        '
        'txtDossier
        '
        Me.txtDossier.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDossier.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDossier.Location = New System.Drawing.Point(3, 5)
        Me.txtDossier.Name = "txtDossier"
        Me.txtDossier.ReadOnly = True
        Me.txtDossier.Size = New System.Drawing.Size(452, 23)
        Me.txtDossier.TabIndex = 0
        '
        'btnParcourir
        '
        Me.btnParcourir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnParcourir.Location = New System.Drawing.Point(461, 3)
        Me.btnParcourir.Name = "btnParcourir"
        Me.btnParcourir.Size = New System.Drawing.Size(114, 28)
        Me.btnParcourir.TabIndex = 1
        Me.btnParcourir.Text = "&Parcourir..."
        Me.btnParcourir.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnAnnuler, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnValider, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 164)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(578, 54)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnnuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAnnuler.Location = New System.Drawing.Point(256, 3)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(174, 48)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "&Quitter"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnValider
        '
        Me.btnValider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnValider.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnValider.Location = New System.Drawing.Point(441, 3)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(134, 48)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "&Sauvegarder"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Choisissez le dossier de sauvegarde de la base de données."
        '
        'frmSauvegarde
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 221)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(480, 260)
        Me.Name = "frmSauvegarde"
        Me.Text = "Utilitaire de sauvegarde"
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlGlobal.PerformLayout()
        Me.tblyPnlDossier.ResumeLayout(False)
        Me.tblyPnlDossier.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblDossier As System.Windows.Forms.Label
    Friend WithEvents tblyPnlDossier As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtDossier As System.Windows.Forms.TextBox
    Friend WithEvents btnParcourir As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
