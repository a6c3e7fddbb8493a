<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheminAcces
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheminAcces))
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel()
        Me.lblChemin = New System.Windows.Forms.Label()
        Me.tblyPnlChemin = New System.Windows.Forms.TableLayoutPanel()
        Me.txtChemin = New System.Windows.Forms.TextBox()
        Me.btnParcourir = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnValider = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.tblyPnlChemin.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.lblChemin, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.tblyPnlChemin, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.TableLayoutPanel3, 0, 3)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 4
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(584, 161)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'lblChemin
        '
        Me.lblChemin.AutoSize = True
        Me.lblChemin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChemin.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemin.ForeColor = System.Drawing.Color.Blue
        Me.lblChemin.Location = New System.Drawing.Point(3, 0)
        Me.lblChemin.Name = "lblChemin"
        Me.lblChemin.Size = New System.Drawing.Size(578, 34)
        Me.lblChemin.TabIndex = 0
        Me.lblChemin.Text = "&Chemin de la base de données :"
        Me.lblChemin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tblyPnlChemin
        '
        Me.tblyPnlChemin.ColumnCount = 2
        Me.tblyPnlChemin.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlChemin.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tblyPnlChemin.Controls.Add(Me.txtChemin, 0, 0)
        Me.tblyPnlChemin.Controls.Add(Me.btnParcourir, 1, 0)
        Me.tblyPnlChemin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlChemin.Location = New System.Drawing.Point(3, 37)
        Me.tblyPnlChemin.Name = "tblyPnlChemin"
        Me.tblyPnlChemin.RowCount = 1
        Me.tblyPnlChemin.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlChemin.Size = New System.Drawing.Size(578, 34)
        Me.tblyPnlChemin.TabIndex = 1
        '
        'txtChemin
        '
        Me.txtChemin.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChemin.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChemin.Location = New System.Drawing.Point(3, 5)
        Me.txtChemin.Name = "txtChemin"
        Me.txtChemin.Size = New System.Drawing.Size(452, 23)
        Me.txtChemin.TabIndex = 0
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
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnAnnuler, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnValider, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 104)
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
        Me.btnAnnuler.Location = New System.Drawing.Point(336, 3)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(114, 48)
        Me.btnAnnuler.TabIndex = 1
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
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "&Valider"
        Me.btnValider.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Base de données (*.mdb;*.db)|*.mdb;*.db|Tous les fichiers (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Choisir la base de données"
        '
        'frmCheminAcces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 161)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(480, 200)
        Me.Name = "frmCheminAcces"
        Me.Text = "Chemin de la base de données"
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlGlobal.PerformLayout()
        Me.tblyPnlChemin.ResumeLayout(False)
        Me.tblyPnlChemin.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblChemin As System.Windows.Forms.Label
    Friend WithEvents tblyPnlChemin As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtChemin As System.Windows.Forms.TextBox
    Friend WithEvents btnParcourir As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
