' Displays a Crystal report recapping one quarter for one payroll regime of the current dossier.
' The caller sets TRIMESTRE and REGIME before showing the form. Load then fills the regime combo,
' selects REGIME and builds the report. Each later change of regime in the combo refreshes both
' the label and the report. The regime fields are shared scratch state, overwritten by each query.
Imports System.Data
Imports System.Data.OleDb

Public Class frmEtatRecap
    ''' <summary>
    ''' Both fields must be set before Show, because Load reads them; TRIMESTRE is also read on
    ''' every report refresh.
    ''' </summary>
    Public TRIMESTRE As String
    Public REGIME As String

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmEtatRecap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        ' The combo is filled before its Text is set, so REGIME can match an existing item.
        REMPLIR_COMBOBOX_REGIMES()

        cmbRégimePaie.Text = REGIME
        METTRE_A_JOUR_ETAT_DETAILS()

        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.Zoom(2)

        Try
            Me.MdiParent = frmPrincipal
            Me.Dock = DockStyle.Fill
        Catch ex As Exception
        End Try
    End Sub

#Region "Tables Dataset"
    Dim DTS_TRIMESTRE As DataSet
    Const TABLE_TRIMESTRE As String = "_004_TRIMESTRES"
    Const TABLE_SOCIETE As String = "_001_SOCIETES"
    Const TABLE_REGIME As String = "_002_REGIMES"

    Dim DTS_REGIME As DataSet
    Dim DTT_REGIME As DataTable
    Dim DTR_REGIME As DataRow
#End Region

#Region "Informations ComboBoxes"

    ''' <summary>
    ''' Lists the RGM_ID_REGIME of each regime row for the current dossier. Items are appended
    ''' without clearing, so calling this a second time would list each regime twice.
    ''' </summary>
    Private Sub REMPLIR_COMBOBOX_REGIMES()
        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)

        For i As Integer = 0 To DTT_REGIME.Rows.Count - 1
            DTR_REGIME = DTT_REGIME.Rows(i)

            cmbRégimePaie.Items.Add(DTR_REGIME.Item("RGM_ID_REGIME"))
        Next i
    End Sub

    Private Sub cmbRégimePaie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRégimePaie.SelectedIndexChanged
        MODIFIER_LABEL_REGIME(cmbRégimePaie.Text)
        METTRE_A_JOUR_ETAT_DETAILS()
    End Sub

    Private Sub MODIFIER_LABEL_REGIME(ByVal REGIME_ID As String)
        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, "RGM_ID_REGIME", "=", REGIME_ID, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)

        ' With no matching regime the label shows a prompt. With one, it shows that regime's
        ' title. With two or more, a duplicate warning appears and the label keeps its previous
        ' text.
        Select Case DTT_REGIME.Rows.Count
            Case 0
                lblRégimePaie.Text = "Choisissez un Régime de Paie : Normale, SIVP, Karama, ..."

            Case 1
                DTR_REGIME = DTT_REGIME.Rows(0)
                lblRégimePaie.Text = DTR_REGIME.Item("RGM_ID_INTITULE")

            Case Else
                MsgBox("Risque de doublons dans la liste des Régimes de Paie.")

        End Select
    End Sub
#End Region

#Region "Rafraîchir l'Aperçu Etat"
    Private Sub METTRE_A_JOUR_ETAT_DETAILS()
        Dim SQL As String
        ' Each value has its single quotes doubled, so a value like l'an becomes 'l''an' and stays
        ' literal inside the SQL. Because the WHERE tests quarter columns, companies with no
        ' matching quarter row are dropped despite the LEFT JOIN.
        SQL = "SELECT _001_SOCIETES.*, _004_TRIMESTRES.*, _002_REGIMES.* FROM ([_001_SOCIETES] LEFT JOIN [_004_TRIMESTRES] ON [_001_SOCIETES].STE_ID = [_004_TRIMESTRES].TRM_DOSSIER) LEFT JOIN [_002_REGIMES] ON ([_004_TRIMESTRES].TRM_ANNEXE = [_002_REGIMES].RGM_ID_REGIME) AND ([_004_TRIMESTRES].TRM_DOSSIER = [_002_REGIMES].RGM_DOSSIER) WHERE ((([_001_SOCIETES].STE_ID)='" & Replace(My.Settings.lblCodeDossier, "'", "''") & "') AND (([_004_TRIMESTRES].TRM_EXERCICE)='" & Replace(My.Settings.lblExercice_En_Cours, "'", "''") & "') AND (([_004_TRIMESTRES].TRM_ANNEXE)='" & Replace(cmbRégimePaie.Text, "'", "''") & "') AND (([_004_TRIMESTRES].TRM_TRIMESTRE)='" & Replace(TRIMESTRE, "'", "''") & "'))"
        DTS_TRIMESTRE = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, SQL, "COMMANDE")
        ' The report gets the freshly queried dataset and is reassigned to the viewer so the
        ' preview shows the new data.
        crstRecapRALRENIARegime1.SetDataSource(DTS_TRIMESTRE)
        CrystalReportViewer1.ReportSource = crstRecapRALRENIARegime1
    End Sub
#End Region

End Class
