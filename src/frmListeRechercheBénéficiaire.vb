' Shows beneficiaries from the "_R_001_BENEFICIAIRES" query in a grid and copies the chosen row's
' name, RALRENIA number, RALRENIA key and ID card into frmSaisieTrimestre. Load, the filter box
' and the all-files checkbox each rebuild DTS07 through ConnexionBDD.DTS and rebind the grid to
' it. Unless the checkbox is ticked, results are limited to the file in
' My.Settings.lblCodeDossier. Querying and copying happen only when FORM_BENEF is
' "VTE_SUSPENSION", so the caller sets that field before showing the form. A double-click or
' Validate goes through SELECTIONNER_LIGNE, which fills the target form and then closes this one.
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmListeRechercheBénéficiaire


    ''' <summary>
    ''' Latest result set bound to the grid; each requery replaces it with a new DataSet rather than
    ''' refreshing the old one.
    ''' </summary>
    Public DTS07 As DataSet
    ''' <summary>
    ''' Caller-set mode string; with any value other than "VTE_SUSPENSION" the grid is never queried
    ''' or bound.
    ''' </summary>
    Public FORM_BENEF As String

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmListeRechercheBénéficiaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub

        MdiParent = frmPrincipal
        Me.CenterToParent()
        ' Enter triggers Validate and Escape triggers Cancel.
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler
        Me.Width = 700

        If FORM_BENEF = "VTE_SUSPENSION" Then

            If chkTousLesDossiers.Checked = False Then
                ' Field, operator and value are passed as a triple, so this call keeps only rows
                ' whose DET_DOSSIER equals the current file code.
                DTS07 = ConnexionBDD.DTS(My.Settings.lblPathMDB, _
                                         "_R_001_BENEFICIAIRES", _
                                         "DET_DOSSIER", "=", My.Settings.lblCodeDossier)
            ElseIf chkTousLesDossiers.Checked = True Then

                ' Without criteria the whole query is loaded, across all files.
                DTS07 = ConnexionBDD.DTS(My.Settings.lblPathMDB, _
                                         "_R_001_BENEFICIAIRES")


            End If
            ' Column captions and widths are set only here; the filter and checkbox handlers
            ' rebind without repeating this step.
            Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(dtgvListeChoix)

            With dtgvListeChoix
                .AutoGenerateColumns = True
                .DataSource = DTS07
                .DataMember = "_R_001_BENEFICIAIRES"
            End With

            ' Columns are addressed by position. The query must return file, year, quarter, name,
            ' RALRENIA number, key and ID card in this order, and SELECTIONNER_LIGNE reads indexes 3
            ' to 6 in that same order.
            Mise_En_forme_Grille.GESTION_COLONNES(dtgvListeChoix.Columns(0), False, "Dossier", 70, False, 2)
            Mise_En_forme_Grille.GESTION_COLONNES(dtgvListeChoix.Columns(1), True, "Exercice", 80, False, 2)
            Mise_En_forme_Grille.GESTION_COLONNES(dtgvListeChoix.Columns(2), True, "Trimestre", 80, False, 1)
            Mise_En_forme_Grille.GESTION_COLONNES(dtgvListeChoix.Columns(3), True, "Nom & Prénom", 300, False, 1)
            Mise_En_forme_Grille.GESTION_COLONNES(dtgvListeChoix.Columns(4), True, "RALRENIA Num.", 100, False, 2)
            Mise_En_forme_Grille.GESTION_COLONNES(dtgvListeChoix.Columns(5), True, "RALRENIA Clef", 50, False, 2)
            Mise_En_forme_Grille.GESTION_COLONNES(dtgvListeChoix.Columns(6), True, "CIN", 100, False, 2)


        End If

        ' Long names wrap and rows grow to fit them, while the name column takes whatever width
        ' the other columns leave.
        dtgvListeChoix.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dtgvListeChoix.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        dtgvListeChoix.AllowUserToResizeColumns = True
        dtgvListeChoix.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        ' Only the form's direct children are styled; a button placed inside a panel would be
        ' skipped.
        For Each o As Object In Controls
            If TypeOf o Is Button Then

                MiseenFormeBouton.MSF_BUTT_DEFAULT(o)
            End If
        Next

        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

    End Sub

    Private Sub txtFiltre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltre.TextChanged
        If FORM_BENEF = "VTE_SUSPENSION" Then

            If chkTousLesDossiers.Checked = False Then
                ' Adds a second triple on DET_NOM_PRENOM with the "+=+" operator and the typed
                ' text, and runs again on every keystroke.
                DTS07 = ConnexionBDD.DTS(My.Settings.lblPathMDB, _
                                         "_R_001_BENEFICIAIRES", _
                                         "DET_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                         "DET_NOM_PRENOM", "+=+", txtFiltre.Text)
            ElseIf chkTousLesDossiers.Checked = True Then
                DTS07 = ConnexionBDD.DTS(My.Settings.lblPathMDB, _
                                         "_R_001_BENEFICIAIRES", _
                                         "DET_NOM_PRENOM", "+=+", txtFiltre.Text)

            End If

            With dtgvListeChoix
                .AutoGenerateColumns = True
                .DataSource = DTS07
                .DataMember = "_R_001_BENEFICIAIRES"
            End With

        End If


    End Sub

    Private Sub SELECTIONNER_LIGNE()


        Dim Indx As Integer
        ' Callers check for a current row first; the index is used to read cells by position from
        ' that row.
        Indx = dtgvListeChoix.CurrentRow.Index


        Select Case FORM_BENEF

            Case "VTE_SUSPENSION"

                ' Each field has its own Try, so a cell that cannot become text, such as DBNull,
                ' empties that box and the other fields are still filled.
                Try
                    frmSaisieTrimestre.txtNomPrenom.Text = dtgvListeChoix.Item(3, Indx).Value
                Catch
                    frmSaisieTrimestre.txtNomPrenom.Text = ""
                End Try

                Try
                    frmSaisieTrimestre.txtMatRALRENIANum.Text = dtgvListeChoix.Item(4, Indx).Value
                Catch
                    frmSaisieTrimestre.txtMatRALRENIANum.Text = ""
                End Try

                Try
                    frmSaisieTrimestre.txtMatRALRENIAClef.Text = dtgvListeChoix.Item(5, Indx).Value
                Catch
                    frmSaisieTrimestre.txtMatRALRENIAClef.Text = ""
                End Try

                Try
                    frmSaisieTrimestre.txtCIN.Text = dtgvListeChoix.Item(6, Indx).Value
                Catch
                    frmSaisieTrimestre.txtCIN.Text = ""
                End Try

        End Select



        ' For any other FORM_BENEF value, the form closes without copying anything.
        ' Mono: DataGridView.OnDoubleClick reads the grid after its handler, so the window closes once the click is over.
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
    End Sub


    ''' <summary>
    ''' The grid's DoubleClick fires for any double-click on the grid, so the copy uses whichever
    ''' row is current at that moment.
    ''' </summary>
    Private Sub dtgvListeChoix_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtgvListeChoix.DoubleClick

        If dtgvListeChoix.CurrentRow IsNot Nothing Then
            SELECTIONNER_LIGNE()
        End If

    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click

        ' Validate does nothing until a row is selected, so pressing Enter with no selection
        ' leaves the form open.
        If dtgvListeChoix.SelectedRows.Count > 0 Then

            SELECTIONNER_LIGNE()

        End If

    End Sub

    ''' <summary>
    ''' Closes without writing anything to frmSaisieTrimestre.
    ''' </summary>
    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Unlike Load, this requery keeps the name filter typed in txtFiltre, so toggling the checkbox
    ''' changes only the file scope.
    ''' </summary>
    Private Sub chkTousLesDossiers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTousLesDossiers.CheckedChanged


        If FORM_BENEF = "VTE_SUSPENSION" Then

            If chkTousLesDossiers.Checked = False Then
                DTS07 = ConnexionBDD.DTS(My.Settings.lblPathMDB, _
                                         "_R_001_BENEFICIAIRES", _
                                         "DET_DOSSIER", "=", My.Settings.lblCodeDossier, _
                                         "DET_NOM_PRENOM", "+=+", txtFiltre.Text)

            ElseIf chkTousLesDossiers.Checked = True Then
                DTS07 = ConnexionBDD.DTS(My.Settings.lblPathMDB, _
                                         "_R_001_BENEFICIAIRES", _
                                         "DET_NOM_PRENOM", "+=+", txtFiltre.Text)

            End If

            With dtgvListeChoix
                .AutoGenerateColumns = True
                .DataSource = DTS07
                .DataMember = "_R_001_BENEFICIAIRES"
            End With
        End If


    End Sub

End Class
