' Declares one part of a Windows Forms form: its child controls, a public TRIMESTRE value, the
' data-holding fields and the database table names its logic works with. The constructor builds
' the controls through InitializeComponent and then forces the window handle to exist before the
' form is ever shown. Dispose releases the designer's component container and always hands off to
' the base form afterwards. The DataSet, DataTable and DataRow fields are only declared in this
' part of the class, and nothing here fills them.
Imports CrystalDecisions.CrystalReports.Engine

Imports System.IO.IsolatedStorage

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRecapTrimestre
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses, and Friend
    ''' lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents txtChèqueNum As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tblyPnlChèque02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpDateChèque As System.Windows.Forms.DateTimePicker
    Friend WithEvents tblyPnlVirement As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tblyPnlMandat As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtMandat As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtRIB As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents tblyPnlBoutons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnApercu As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnEnregistrer As System.Windows.Forms.Button
    Friend WithEvents tblyPnlRégime As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblRégimePaie As System.Windows.Forms.Label
    Friend WithEvents lblLabelRégime As System.Windows.Forms.Label
    Friend WithEvents cmbRégimePaie As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tblyPnlAmendes As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtPénalités As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tbctrlGlobal As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnActualiser As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cntxtMnuTextes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SélectionnerToutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Public, so code outside the form can read or assign it.
    ''' </summary>
    Public TRIMESTRE As String

    'Déclaration Dataset - Datatable - Datarow
#Region "Dataset - Datatable - Datarow"

    ''' <summary>
    ''' There is one DataSet, DataTable and DataRow for each source table, and each trio lines up
    ''' with one of the table-name constants below.
    ''' </summary>
    Dim DTS_TRIMESTRES As DataSet  'Dataset trimestre
    Dim DTS_DETAILS As DataSet     'Dataset annexes
    Dim DTS_RECAPS As DataSet      'Dataset récap
    Dim DTS_DOSSIERS As DataSet    'Dataset dossiers
    Dim DTS_REGIME As DataSet    'Dataset régime

    Dim DTT_TRIMESTRES As DataTable 'DataTable trimestre
    Dim DTT_DETAILS As DataTable  'DataTable annexes
    Dim DTT_RECAPS As DataTable  'DataTable récap
    Dim DTT_DOSSIERS As DataTable 'DataTable dossiers
    Dim DTT_REGIME As DataTable 'DataTable régime

    Dim DTR_TRIMESTRES As DataRow 'DataRow trimestre
    Dim DTR_DETAILS As DataRow 'DataRow annexes
    Dim DTR_RECAPS As DataRow 'DataRow récap
    Dim DTR_DOSSIERS As DataRow 'DataRow dossiers
    Dim DTR_REGIME As DataRow 'DataRow régime

    'Noms tables d'importation de la bdd
    Private Const TABLE_TRIMESTRE As String = "_004_TRIMESTRES"
    Private Const TABLE_DETAILS As String = "_003_DETAILS_ANNEXES"
    ''' <summary>
    ''' This holds the same table name as TABLE_DETAILS, so detail data and recap data refer to one
    ''' table.
    ''' </summary>
    Private Const TABLE_RECAPS As String = "_003_DETAILS_ANNEXES"
    Private Const TABLE_DOSSIERS As String = "_001_SOCIETES"
    Private Const TABLE_REGIME As String = "_002_REGIMES"


    'Permet de ne plus afficher les messages de sauvegardes et modifications
    Private SILENCE_MESSAGE_MAJ_BDD As Boolean

    Dim _TEXTBOX_SOURCE_CONTROL As TextBox

#End Region

    ''' <summary>
    ''' InitializeComponent must run first so the child controls exist before the handle is created.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base Form still disposes its handle and resources even if
        ' disposing the components throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and managed objects such
            ' as components must not be touched. The container is also Nothing when the designer
            ' added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
