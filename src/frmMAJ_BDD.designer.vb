<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMAJ_BDD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMAJ_BDD))
        Me.tblyPnlGlobal = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnPasser = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.tblyPnlGlobal.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblyPnlGlobal
        '
        Me.tblyPnlGlobal.ColumnCount = 1
        Me.tblyPnlGlobal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.Controls.Add(Me.Label1, 0, 0)
        Me.tblyPnlGlobal.Controls.Add(Me.btnPasser, 0, 1)
        Me.tblyPnlGlobal.Controls.Add(Me.ProgressBar1, 0, 3)
        Me.tblyPnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblyPnlGlobal.Location = New System.Drawing.Point(0, 0)
        Me.tblyPnlGlobal.Name = "tblyPnlGlobal"
        Me.tblyPnlGlobal.RowCount = 4
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblyPnlGlobal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tblyPnlGlobal.Size = New System.Drawing.Size(384, 225)
        Me.tblyPnlGlobal.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(378, 80)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Application en-cours des mises à jour à la base de données. L'opération peut dure" & _
            "r plusieurs minutes. Veuillez patienter."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPasser
        '
        Me.btnPasser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPasser.Location = New System.Drawing.Point(3, 83)
        Me.btnPasser.Name = "btnPasser"
        Me.btnPasser.Size = New System.Drawing.Size(378, 54)
        Me.btnPasser.TabIndex = 1
        Me.btnPasser.Text = "&Passer"
        Me.btnPasser.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 168)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(378, 54)
        Me.ProgressBar1.TabIndex = 2
        '
        'frmMAJ_BDD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 225)
        Me.Controls.Add(Me.tblyPnlGlobal)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(400, 264)
        Me.Name = "frmMAJ_BDD"
        Me.Text = "Applications des mises à jour à la Base de Données"
        Me.tblyPnlGlobal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblyPnlGlobal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnPasser As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
