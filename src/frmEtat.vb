' Shows a Crystal report of quarterly annex details for the current dossier and fiscal year,
' filtered by the pay regime picked in a combo box. On load, the form fills the combo from the
' regimes table, sizes the report's detail section and renders the report. Each regime change
' updates the label and renders again. Rendering first calls the pagination routine with the
' dossier, year, quarter and regime, then queries the joined tables and binds the result to the
' report. TRIMESTRE must be set before the form loads, since both steps depend on it.
Imports CrystalDecisions.Windows.Forms
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Public Class frmEtat
    Public TRIMESTRE As String
    Public ORDRE As String

    ''' <summary>
    ''' Scratch state shared by both regime lookups; each call overwrites it.
    ''' </summary>
    Private DTS_REGIME As DataSet
    Private DTT_REGIME As DataTable
    Private DTR_REGIME As DataRow
    Private TABLE_REGIME As String

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmEtat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        REMPLIR_COMBOBOX_REGIMES()
        cmbRégimePaie.Text = "CNS"

        'Calcul la hauteur des Sections de l'état

        Dim SEC1_H As Integer = crstDétailTrimestre1.Section1.Height
        Dim SEC2_H As Integer = crstDétailTrimestre1.Section2.Height
        Dim SEC4_H As Integer = crstDétailTrimestre1.Section4.Height
        Dim SEC5_H As Integer = crstDétailTrimestre1.Section5.Height
        ' The page height left after the four fixed sections is split into twelve equal detail
        ' slots, e.g. content 12000 minus fixed 2400 gives 9600 / 12 = 800; the quotient is
        ' rounded to an Integer.
        Dim SEC3_H As Integer = (crstDétailTrimestre1.PrintOptions.PageContentHeight - (SEC1_H + SEC2_H + SEC4_H + SEC5_H)) / 12

        crstDétailTrimestre1.Section3.Height = SEC3_H
        METTRE_A_JOUR_ETAT_DETAILS()


        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.Zoom(2)

        Try
            ' If attaching to the main MDI window fails, the error is swallowed and the form stays
            ' a standalone window.
            Me.MdiParent = frmPrincipal
            Me.Dock = DockStyle.Fill
        Catch

        End Try

    End Sub


    Private Sub REMPLIR_COMBOBOX_REGIMES()
        TABLE_REGIME = "_002_REGIMES"
        ' Only the dossier filter is given, so every regime of the current dossier becomes a combo
        ' item, in the order the table returns them.
        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)
        Dim I As Integer
        For I = 0 To (DTT_REGIME.Rows.Count - 1)
            DTR_REGIME = DTT_REGIME.Rows(I)
            Me.cmbRégimePaie.Items.Add(DTR_REGIME("RGM_ID_REGIME"))
        Next I
    End Sub

    Private Sub cmbRégimePaie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRégimePaie.SelectedIndexChanged
        MODIFIER_LABEL_REGIME(cmbRégimePaie.Text)

        METTRE_A_JOUR_ETAT_DETAILS()


    End Sub

    Private Sub MODIFIER_LABEL_REGIME(ByVal REGIME_ID As String)
        TABLE_REGIME = "_002_REGIMES"
        DTS_REGIME = DTS(My.Settings.lblPathMDB, TABLE_REGIME, "RGM_DOSSIER", "=", My.Settings.lblCodeDossier, "RGM_ID_REGIME", "=", REGIME_ID, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
        DTT_REGIME = DTS_REGIME.Tables(TABLE_REGIME)
        ' Zero rows means the text matches no regime, so a prompt is shown; more than one row only
        ' warns and leaves the label unchanged.
        Select Case DTT_REGIME.Rows.Count
            Case 0
                lblRégimePaie.Text = "Choisissez un Régime de Paie : Normale, SIVP, Karama, ..."
            Case 1
                DTR_REGIME = DTT_REGIME.Rows(0)
                lblRégimePaie.Text = DTR_REGIME("RGM_ID_INTITULE")
            Case Else
                MsgBox("Risque de doublons dans la liste des Régimes de Paie.")
        End Select
    End Sub

    Private Sub METTRE_A_JOUR_ETAT_DETAILS()
        ' Runs with the same four keys the query below filters on, and always before that query.
        PAGINATION_RALRENIA_MEMOIRE_OPTMISEE(My.Settings.lblCodeDossier, My.Settings.lblExercice_En_Cours, TRIMESTRE, cmbRégimePaie.Text)

        Dim DTS As DataSet
        Dim Commande As String

        ' Any value other than T1 to T4 skips the query, so the viewer keeps its previous source,
        ' or stays empty on first load.
        Select Case TRIMESTRE
            Case "T1", "T2", "T3", "T4"
                Commande = "SELECT [_001_SOCIETES].*, [_003_DETAILS_ANNEXES].*, [_002_REGIMES].* " & _
                "FROM (_001_SOCIETES LEFT JOIN _003_DETAILS_ANNEXES ON [_001_SOCIETES].STE_ID = [_003_DETAILS_ANNEXES].DET_DOSSIER) LEFT JOIN _002_REGIMES ON ([_003_DETAILS_ANNEXES].DET_ANNEXE = [_002_REGIMES].RGM_ID_REGIME) AND ([_003_DETAILS_ANNEXES].DET_DOSSIER = [_002_REGIMES].RGM_DOSSIER) " & _
                "WHERE ((([_001_SOCIETES].STE_ID)=""" & Replace(My.Settings.lblCodeDossier, """", """""") & """) AND (([_003_DETAILS_ANNEXES].DET_EXERCICE)=""" & Replace(My.Settings.lblExercice_En_Cours, """", """""") & """) AND (([_003_DETAILS_ANNEXES].DET_TRIMESTRE)=""" & Replace(TRIMESTRE, """", """""") & """) AND (([_003_DETAILS_ANNEXES].DET_ANNEXE)=""" & Replace(cmbRégimePaie.Text, """", """""") & """))ORDER BY DET_PAGE , DET_NUM"
                DTS = DTS_SQL_PERSONNALISE(My.Settings.lblPathMDB, Commande, "Commande")

                crstDétailTrimestre1.SetDataSource(DTS)

                If My.Settings.lblEMPType = CRYPTAGE.MD55("PR") Then
                    CrystalReportViewer1.ReportSource = crstDétailTrimestre1
                Else
                    CrystalReportViewer1.ReportSource = crstDétailTrimestre1
                End If
        End Select

    End Sub

End Class
