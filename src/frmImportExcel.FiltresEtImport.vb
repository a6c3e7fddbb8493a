' Filters the Excel import grid by the row colours set by the audit, and writes the grid's rows
' into the _003_DETAILS_ANNEXES table while keeping an import journal in a text file. The four
' option handlers only change row visibility, using ForeColor as the row's status: red rows block
' the import, and green and blue rows do not. The import button re-runs the audit, refuses to
' continue while any row is red, and takes the next order number from the rows already stored. It
' then saves each grid row field by field and refreshes the entry grid on frmSaisieTrimestre. The
' other two buttons open the Excel template and the data-format form.
Imports System.IO
Partial Public Class frmImportExcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires both for the option being cleared and for the one being checked, so
    ''' each handler acts only when its own option is now checked. Showing every row undoes the
    ''' filtering done by the other options.
    ''' </summary>
    Private Sub optToutes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optToutes.CheckedChanged
        Try
            If optToutes.Checked Then
                For Each r As DataGridViewRow In dtgvImportFromExcel.Rows
                    r.Visible = True
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Leaves only the red rows visible, which are the rows the import button treats as blocking
    ''' errors.
    ''' </summary>
    Private Sub optErreursBloquantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optErreursBloquantes.CheckedChanged
        Try
            If optErreursBloquantes.Checked Then
                For Each r As DataGridViewRow In dtgvImportFromExcel.Rows
                    If r.DefaultCellStyle.ForeColor <> Color.Red Then
                        r.Visible = False
                    Else
                        r.Visible = True
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Leaves only the green rows visible. A row in red, blue or the default colour is hidden.
    ''' </summary>
    Private Sub optErreursNonBloquantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optErreursNonBloquantes.CheckedChanged
        Try
            If optErreursNonBloquantes.Checked Then
                For Each r As DataGridViewRow In dtgvImportFromExcel.Rows
                    If r.DefaultCellStyle.ForeColor <> Color.Green Then
                        r.Visible = False
                    Else
                        r.Visible = True
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Shows blue and green rows and hides every other row. A red row is hidden, and so is a row in
    ''' any other colour, including the default one.
    ''' </summary>
    Private Sub optHorsErreursBloquantes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHorsErreursBloquantes.CheckedChanged
        Try
            If optHorsErreursBloquantes.Checked Then
                For Each r As DataGridViewRow In dtgvImportFromExcel.Rows
                    If (r.DefaultCellStyle.ForeColor = Color.Blue) Or (r.DefaultCellStyle.ForeColor = Color.Green) Then
                        r.Visible = True
                    Else
                        r.Visible = False
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The whole body runs only when ANNEXE is T1, T2, T3 or T4. For any other value the click does
    ''' nothing and shows no message.
    ''' </summary>
    Private Sub btnImporterDonnées_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporterDonnées.Click
        Try
            If (ANNEXE = "T1") Or (ANNEXE = "T2") Or (ANNEXE = "T3") Or (ANNEXE = "T4") Then
                ' The audit runs first, with Nothing for both arguments, so the row colours
                ' checked below match the grid's current content rather than an older audit.
                btnAuditerLIgnes_Click(Nothing, Nothing)
                ' A single red row stops the import before the journal or the database is touched.
                For Each r As DataGridViewRow In dtgvImportFromExcel.Rows
                    If r.DefaultCellStyle.ForeColor = Color.Red Then
                        MsgBox("Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer.")
                        Exit Sub
                    End If
                Next
                Dim DTS01 As DataSet
                ' Loads the rows already stored for this dossier, exercice, REGIME and ANNEXE,
                ' only to find the last order number used.
                DTS01 = ConnexionBDD.DTS(My.Settings.lblPathMDB, "_003_DETAILS_ANNEXES", "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", REGIME, "DET_TRIMESTRE", "=", ANNEXE)
                Dim tblTable01 As DataTable
                tblTable01 = DTS01.Tables("_003_DETAILS_ANNEXES")
                Dim x As Integer
                ' With no stored rows x becomes 1. Otherwise it takes the last six characters of
                ' DET_NUM_ORDRE on the final row, as returned, and adds 1. For example "000041"
                ' gives 42. A value that is not numeric throws, and the outer Catch shows its
                ' message.
                If tblTable01.Rows.Count - 1 < 0 Then
                    x = 1
                Else
                    x = CLng(CDbl(Microsoft.VisualBasic.Right(CStr(tblTable01.Rows(tblTable01.Rows.Count - 1)("DET_NUM_ORDRE")), 6)) + 1)
                End If
                ' Steps x back to the last number used (0 or 41 in the example above), because the
                ' loop adds 1 before it builds each row.
                x = x - 1
                ' File.AppendText creates the journal if it is missing, but it throws if the
                ' folder does not exist. The journal is reopened and closed around each entry.
                Dim fichier As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                & "\Quanelor Consult\ObteRio\JI.txt"
                Dim sw As StreamWriter = File.AppendText(fichier)
                sw.WriteLine("")
                sw.WriteLine("____________________")
                sw.WriteLine("DEBUT DE L'IMPORTATION  LE : " & Now.Date & " A " & Now.TimeOfDay.ToString)
                sw.WriteLine("DOSSIER " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier)
                sw.WriteLine("EXERCICE : " & My.Settings.lblExercice_En_Cours & " - TRIMESTRE : " & Microsoft.VisualBasic.Right(ANNEXE, 1))
                sw.WriteLine("")
                sw.Close()
                ' erreur counts the non-blocking problems: structure tests that fail and a missing
                ' internal number. The summary reports this total as automatic adaptations.
                Dim erreur As Integer = 0
                Dim j As Integer = 0
                ' j is declared outside the loop, so after the loop ends it equals the grid's row
                ' count, and the summary reads it.
                For j = 0 To dtgvImportFromExcel.Rows.Count - 1
                    x = x + 1
                    ' The / operator gives a Double, which is rounded when stored in the Integer
                    ' Value. For example, row 1 of 3 gives 33.33, which becomes 33. The last row
                    ' always gives 100.
                    Me.ProgressBar1.Value = ((j + 1) / (dtgvImportFromExcel.Rows.Count)) * 100
                    Me.ProgressBar1.Refresh()
                    Dim DTS02 As DataSet
                    Dim tblTable02 As DataTable
                    ' Reloads the whole table for each row, to get a DataRow with the right schema
                    ' and the DataSet that AJOUTER_ENREGISTREMENT_A_DATASET needs for the save.
                    DTS02 = ConnexionBDD.DTS(My.Settings.lblPathMDB, "_003_DETAILS_ANNEXES")
                    tblTable02 = DTS02.Tables("_003_DETAILS_ANNEXES")
                    Dim NewRow02 As DataRow
                    NewRow02 = tblTable02.NewRow
                    NewRow02("DET_DOSSIER") = My.Settings.lblCodeDossier
                    NewRow02("DET_EXERCICE") = My.Settings.lblExercice_En_Cours
                    NewRow02("DET_ANNEXE") = REGIME
                    NewRow02("DET_TRIMESTRE") = ANNEXE
                    ' Pads the number with zeros and keeps the last six characters, so x = 42 is
                    ' stored as "000042".
                    NewRow02("DET_NUM_ORDRE") = Microsoft.VisualBasic.Right("000000" & CStr(x), 6)
                    'DET_RALRENIA_SALARIE
                    Try
                        Dim id_valide As Object
                        ' A failed structure test only logs an entry and counts it, and the number
                        ' and key are still stored. An exception in any of these three calls ends
                        ' the whole import. Rows from earlier iterations have already gone through
                        ' AJOUTER_ENREGISTREMENT_A_DATASET.
                        id_valide = TEST_STRUCTURE_MATRICULE_RALRENIA(CStr(dtgvImportFromExcel("DET_RALRENIA_SALARIE", j).Value))
                        NewRow02("DET_RALRENIA_SALARIE") = MATRICULE_NUM(CStr(dtgvImportFromExcel("DET_RALRENIA_SALARIE", j).Value))
                        NewRow02("DET_RALRENIA_CLEF") = MATRICULE_CLEF(CStr(dtgvImportFromExcel("DET_RALRENIA_SALARIE", j).Value))
                        If id_valide = False Then
                            fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                            & "\Quanelor Consult\ObteRio\JI.txt"
                            sw = File.AppendText(fichier)
                            erreur = erreur + 1
                            ' The log line pads the error counter to five digits and the one-based
                            ' grid row to four. For example, the third adaptation on grid row 7 is
                            ' written as "00003 - ERREUR A LA LIGNE : 0007 - ...".
                            sw.WriteLine(Microsoft.VisualBasic.Right("00000" & CStr(erreur), 5) & " - ERREUR A LA LIGNE : " & _
                                         Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                         " - CHAMPS 'NUMERO IDENTIFIANT' INVALIDE")
                            sw.Close()
                        End If
                    Catch ex As Exception
                        fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                        & "\Quanelor Consult\ObteRio\JI.txt"
                        sw = File.AppendText(fichier)
                        sw.WriteLine("")
                        sw.WriteLine("ERREUR A LA LIGNE " & _
                                     Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                     " - MATRICULE SALARIE INVALIDE OU INEXISTANTE")
                        sw.WriteLine("L'IMPORTATION A ECHOUE.")
                        sw.Close()
                        ' Leaving here keeps the form open and skips the success summary. The
                        ' journal ends on the failure line.
                        MsgBox("L'opération d'importation a échoué." & vbNewLine & _
                               "Veuillez consulter le journal d'import.")
                        Exit Sub
                    End Try
                    Try
                        Dim NOM_PRE As String
                        NOM_PRE = CStr(dtgvImportFromExcel("DET_NOM_PRENOM", j).Value)
                        ' Cuts the name to 40 characters before the ASCII conversion, so the
                        ' stored value comes from those first 40 characters only.
                        NOM_PRE = Microsoft.VisualBasic.Left(NOM_PRE, 40)
                        NOM_PRE = CONVERTIR_ALPHANUMERIQUE_ASCII(NOM_PRE)
                        NewRow02("DET_NOM_PRENOM") = NOM_PRE
                    Catch ex As Exception
                        fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                        & "\Quanelor Consult\ObteRio\JI.txt"
                        sw = File.AppendText(fichier)
                        sw.WriteLine("")
                        sw.WriteLine("ERREUR A LA LIGNE " & _
                                     Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                     " - NOM ET PRENOM SALARIE INVALIDE OU INEXISTANTE")
                        sw.WriteLine("L'IMPORTATION A ECHOUE.")
                        sw.Close()
                        MsgBox("L'opération d'importation a échoué." & vbNewLine & _
                               "Veuillez consulter le journal d'import.")
                        Exit Sub
                    End Try
                    Try
                        Dim id_valide As Object
                        ' Same rule as the RALRENIA number: a failed test is logged and counted, and
                        ' only an exception stops the import.
                        id_valide = TEST_STRUCTURE_MF_COMPLETE("2", CStr(dtgvImportFromExcel("DET_CIN", j).Value))
                        ' The same value is passed through IDENTIFIANT_NUMERO with the same "2"
                        ' argument used in the structure test.
                        NewRow02("DET_CIN") = IDENTIFIANT_NUMERO("2", CStr(dtgvImportFromExcel("DET_CIN", j).Value))
                        If id_valide = False Then
                            fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                            & "\Quanelor Consult\ObteRio\JI.txt"
                            sw = File.AppendText(fichier)
                            erreur = erreur + 1
                            sw.WriteLine(Microsoft.VisualBasic.Right("00000" & CStr(erreur), 5) & " - ERREUR A LA LIGNE : " & _
                                         Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                         " - CHAMPS 'CIN' INVALIDE")
                            sw.Close()
                        End If
                    Catch ex As Exception
                        fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                        & "\Quanelor Consult\ObteRio\JI.txt"
                        sw = File.AppendText(fichier)
                        sw.WriteLine("")
                        sw.WriteLine("ERREUR A LA LIGNE " & _
                                     Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                     " - CIN SALARIE INVALIDE OU INEXISTANTE")
                        sw.WriteLine("L'IMPORTATION A ECHOUE.")
                        sw.Close()
                        MsgBox("L'opération d'importation a échoué." & vbNewLine & _
                               "Veuillez consulter le journal d'import.")
                        Exit Sub
                    End Try
                    Try
                        Dim nombre As Double
                        ' An empty or non-numeric cell makes CDbl throw, which is fatal for the
                        ' import. Valid amounts keep three decimals, so 1234.56789 is stored as
                        ' 1234.568.
                        nombre = Math.Round(CDbl(dtgvImportFromExcel("DET_SAL_BRUT1", j).Value), 3)
                        NewRow02("DET_SAL_BRUT1") = nombre
                    Catch ex As Exception
                        fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                        & "\Quanelor Consult\ObteRio\JI.txt"
                        sw = File.AppendText(fichier)
                        sw.WriteLine("")
                        sw.WriteLine("ERREUR A LA LIGNE " & _
                                     Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                     " - Salaire Brut Mois 1 INVALIDE OU INEXISTANT")
                        sw.WriteLine("L'IMPORTATION A ECHOUE.")
                        sw.Close()
                        MsgBox("L'opération d'importation a échoué." & vbNewLine & _
                               "Veuillez consulter le journal d'import.")
                        Exit Sub
                    End Try
                    Try
                        Dim nombre As Double
                        ' Month 2 follows the same rules as month 1: the value is rounded to three
                        ' decimals, and a failure ends the import.
                        nombre = Math.Round(CDbl(dtgvImportFromExcel("DET_SAL_BRUT2", j).Value), 3)
                        NewRow02("DET_SAL_BRUT2") = nombre
                    Catch ex As Exception
                        fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                        & "\Quanelor Consult\ObteRio\JI.txt"
                        sw = File.AppendText(fichier)
                        sw.WriteLine("")
                        sw.WriteLine("ERREUR A LA LIGNE " & _
                                     Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                     " - Salaire Brut Mois 2 INVALIDE OU INEXISTANT")
                        sw.WriteLine("L'IMPORTATION A ECHOUE.")
                        sw.Close()
                        MsgBox("L'opération d'importation a échoué." & vbNewLine & _
                               "Veuillez consulter le journal d'import.")
                        Exit Sub
                    End Try
                    Try
                        Dim nombre As Double
                        ' Month 3 follows the same rules, and a failure ends the import.
                        nombre = Math.Round(CDbl(dtgvImportFromExcel("DET_SAL_BRUT3", j).Value), 3)
                        NewRow02("DET_SAL_BRUT3") = nombre
                    Catch ex As Exception
                        fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                        & "\Quanelor Consult\ObteRio\JI.txt"
                        sw = File.AppendText(fichier)
                        sw.WriteLine("")
                        sw.WriteLine("ERREUR A LA LIGNE " & _
                                     Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                     " - Salaire Brut Mois 3 INVALIDE OU INEXISTANT")
                        sw.WriteLine("L'IMPORTATION A ECHOUE.")
                        sw.Close()
                        MsgBox("L'opération d'importation a échoué." & vbNewLine & _
                               "Veuillez consulter le journal d'import.")
                        Exit Sub
                    End Try
                    Try
                        Dim nombre As Double
                        ' The total comes from its own grid column and is not computed from the
                        ' three monthly amounts.
                        nombre = Math.Round(CDbl(dtgvImportFromExcel("DET_SAL_TOTAL", j).Value), 3)
                        NewRow02("DET_SAL_TOTAL") = nombre
                    Catch ex As Exception
                        fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                        & "\Quanelor Consult\ObteRio\JI.txt"
                        sw = File.AppendText(fichier)
                        sw.WriteLine("")
                        sw.WriteLine("ERREUR A LA LIGNE " & _
                                     Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                     " - Salaire Brut Total INVALIDE OU INEXISTANT")
                        sw.WriteLine("L'IMPORTATION A ECHOUE.")
                        sw.Close()
                        MsgBox("L'opération d'importation a échoué." & vbNewLine & _
                               "Veuillez consulter le journal d'import.")
                        Exit Sub
                    End Try
                    ' This is the one field whose failure does not stop the import. The internal
                    ' number is stored as an empty string, the row is still saved, and the problem
                    ' is counted as an adaptation.
                    Try
                        Dim numero_int As String
                        numero_int = CStr(dtgvImportFromExcel("DET_NUM_INTERNE", j).Value)
                        NewRow02("DET_NUM_INTERNE") = numero_int
                    Catch ex As Exception
                        NewRow02("DET_NUM_INTERNE") = ""
                        fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                        & "\Quanelor Consult\ObteRio\JI.txt"
                        sw = File.AppendText(fichier)
                        sw.WriteLine("")
                        sw.WriteLine("ERREUR A LA LIGNE " & _
                                     Microsoft.VisualBasic.Right("0000" & CStr(j + 1), 4) & _
                                     " - NUM. INTERNE SALARIE INVALIDE OU INEXISTANTE")
                        sw.WriteLine("L'IMPORTATION CONTINUE EN CONSIDERANT NUM INTERNE VIDE.")
                        erreur = erreur + 1
                        sw.Close()
                    End Try
                    ' Saves the completed row. The next iteration builds its row from a freshly
                    ' loaded table.
                    AJOUTER_ENREGISTREMENT_A_DATASET(NewRow02, DTS02, tblTable02, My.Settings.lblPathMDB, "_003_DETAILS_ANNEXES")
                Next

                ' Close does not end this handler. The code below still runs and updates
                ' frmSaisieTrimestre after this form has closed.
                Me.Close()

                ' Reloads the entry form's DataSet with the same four filters used at the start,
                ' so the newly imported rows appear in its grid.
                frmSaisieTrimestre.DTS04 = ConnexionBDD.DTS(My.Settings.lblPathMDB, frmSaisieTrimestre.MATABLE, "DET_DOSSIER", "=", My.Settings.lblCodeDossier, "DET_EXERCICE", "=", My.Settings.lblExercice_En_Cours, "DET_ANNEXE", "=", REGIME, "DET_TRIMESTRE", "=", ANNEXE)
                MISE_EN_FORME_GRILLEE(frmSaisieTrimestre.dtgvDétails)

                With frmSaisieTrimestre.dtgvDétails
                    .AutoGenerateColumns = True
                    .DataSource = frmSaisieTrimestre.DTS04
                    .DataMember = frmSaisieTrimestre.MATABLE
                End With

                ' x is still the last number used, so adding 1 gives the next free number. For
                ' example, with 41 stored and three rows imported, x = 44 and the form shows
                ' "000045".
                x = x + 1
                frmSaisieTrimestre.txtNumOrdre.Text = Microsoft.VisualBasic.Right("000000" & CStr(x), 6)

                fichier = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                                    & "\Quanelor Consult\ObteRio\JI.txt"
                sw = File.AppendText(fichier)
                sw.WriteLine("")
                sw.WriteLine("IMPORTATION TERMINEE AVEC SUCCES LE : " & _
                             Now.Date & _
                             " A " & _
                             Now.TimeOfDay.ToString _
                             )
                ' j equals the grid's row count here. The fatal-error count is written as a fixed
                ' zero, since every fatal path leaves the method before reaching this point.
                sw.WriteLine("NBRE D'ENREGISTREMENTS IMPORTEES : " & _
                             Microsoft.VisualBasic.Right("00000" & CStr(j), 5))
                sw.WriteLine("NBRE D'ERREURS FATALES : 00000")
                sw.WriteLine("NBRE D'ADAPTATIONS AUTOMATIQUES : " & _
                             Microsoft.VisualBasic.Right("00000" & CStr(erreur), 5))
                sw.WriteLine("____________________")
                sw.Close()

                MsgBox("Opération terminée avec succès." & vbNewLine & _
                       "Veuillez consulter le journal d'import.")

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' UseShellExecute lets the operating system open the .xlt template with its associated
    ''' program. If the file is missing, Process.Start throws and the message is shown.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            Dim p As New ProcessStartInfo
            p.WindowStyle = ProcessWindowStyle.Normal
            p.FileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                        & "\Quanelor Consult\ObteRio\Templates\Modèle de saisie RALRENIA.xlt"
            p.UseShellExecute = True
            Process.Start(p)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btnFormatDonnées_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormatDonnées.Click
        ' The current ANNEXE is copied onto the format form before it is shown, so that form works
        ' on the same annex as this one.
        frmTypeDonnéesAImporter.ANNEXE = ANNEXE
        frmTypeDonnéesAImporter.Show()
    End Sub

End Class
