<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEtat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEtat))
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.crstDétailTrimestre1 = New ObteRio.crstDétailTrimestre()
        Me.CrystalReport21 = New ObteRio.CrystalReport2()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRégimePaie = New System.Windows.Forms.Label()
        Me.lblLabelRégime = New System.Windows.Forms.Label()
        Me.cmbRégimePaie = New System.Windows.Forms.ComboBox()
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = 0
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(3, 37)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Me.crstDétailTrimestre1
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(802, 452)
        Me.CrystalReportViewer1.TabIndex = 0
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
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(802, 28)
        Me.TableLayoutPanel4.TabIndex = 10
        '
        'lblRégimePaie
        '
        Me.lblRégimePaie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRégimePaie.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRégimePaie.ForeColor = System.Drawing.Color.Blue
        Me.lblRégimePaie.Location = New System.Drawing.Point(352, 0)
        Me.lblRégimePaie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRégimePaie.Name = "lblRégimePaie"
        Me.lblRégimePaie.Size = New System.Drawing.Size(670, 28)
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
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.CrystalReportViewer1, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 2
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(808, 492)
        Me.tblyPnlGlobal.TabIndex = 11
        '
        'frmEtat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 492)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEtat"
        Me.Text = "Aperçu Détails Trimestre"
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.tblyPnlGlobal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents CrystalReport21 As ObteRio.CrystalReport2
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblRégimePaie As System.Windows.Forms.Label
    Friend WithEvents lblLabelRégime As System.Windows.Forms.Label
    Friend WithEvents cmbRégimePaie As System.Windows.Forms.ComboBox
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents crstDétailTrimestre1 As ObteRio.crstDétailTrimestre
End Class
