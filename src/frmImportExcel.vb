' Designer-generated half of a Windows Forms form that declares its grid context-menu items, a
' check box, an Excel button and a tooltip, all as WithEvents fields so that Handles clauses
' elsewhere in the class can attach to their events. The public ANNEXE and REGIME strings and the
' private mouseLocation field are state that this file declares but never reads or assigns. The
' constructor builds the controls and then forces the window handle into existence, and Dispose
' releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmImportExcel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each of these items is WithEvents, so its Click can be handled by a Handles clause without
    ''' AddHandler calls.
    ''' </summary>
    Friend WithEvents CntxtA404PVImmob2_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtA404Jetons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtA404PlusValueActions1030 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtA405Marche1_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtA405TVA050 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtA405TVA100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtA400RetenueOpérée As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtA400MontantNetServi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtA406MontantRistournesCommerciales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NePasAffecterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NePasAffecterToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtA404RevenusDesValeurs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExcel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CntxtA100Redevance1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtA406AssietteVtesForfait As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtA406AvanceVentesForfait As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMnuGrilleRalrenia As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CntxtRALRENIACorrespond As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRALRENIANumRALRENIA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRalreniaNom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRalreniaCIN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRalreniaBrutTotal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRalreniaBrut2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRalreniaBrut3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRalreniaNonAffectee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRALRENIAColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRALRENIAVider As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRalreniaSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRALRENIASelectionner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtRalreniaBrut1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkModèleQuanelor As System.Windows.Forms.CheckBox
    Friend WithEvents NuméroInterneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These are public so code that opens the form can set them before it is shown.
    ''' </summary>
    Public ANNEXE As String 'code de l'annexe
    Public REGIME As String 'type de régime

    ''' <summary>
    ''' Holds the event arguments of a grid cell event; it stays Nothing until the class assigns it.
    ''' </summary>
    Private mouseLocation As DataGridViewCellEventArgs

    ''' <summary>
    ''' The debugger steps over this constructor. InitializeComponent must run before CreateHandle
    ''' so that the controls exist when the handle is made.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is only disposed on an explicit Dispose call, and it can be Nothing if
            ' the form holds no container-owned components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base form releases its window handle, including the one forced by the
            ' constructor.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
