Imports ObteRio

''' <summary>
''' Each test gets a fresh database and default settings from TestFenetres, and all windows are
''' disposed at the end. The tests drive the import window through pasting, naming columns,
''' auditing, filtering, deleting and importing.
''' </summary>
Public Class ImportTests
    Inherits TestFenetres

    ''' <summary>
    ''' These are the seven cells in the column order that the pre-installed model assigns. Audited,
    ''' this line gets an empty comment and blue text. The months add up to the total (100,5 + 200 +
    ''' 300 = 600,5), and decimals use a comma.
    ''' </summary>
    Private Shared ReadOnly Propre As String() = {"1234567890", "Ali Ben", "01234567", "100,5", "200", "300", "600,5"}

    ''' <summary>
    ''' The default instance from My.Forms is the same form that the quarter window's import button
    ''' opens, so every test step reads and clicks that one window.
    ''' </summary>
    Private ReadOnly Property Import As frmImportExcel
        Get
            Return ObteRio.My.MyProject.Forms.frmImportExcel
        End Get
    End Property

    ''' <summary>Dossier D01, exercise 2024: Saisie Trimestre 1, then its button "Importer les données".</summary>
    Private Sub OuvrirLImport()
        ' The dossier and its exercise must be in the database before Ouvrir, which double-clicks
        ' the first row of the dossier chooser.
        UnDossier("2024")
        Ouvrir()
        ' Each Ui call ends with DoEvents, so the quarter window's pending messages are handled
        ' before its import button is clicked in the next call.
        Ui(Sub() Principal.mnuTrAnnexe1.PerformClick())
        Ui(Sub() ObteRio.My.MyProject.Forms.frmSaisieTrimestre.btnImportDonnées.PerformClick())
    End Sub

    ''' <summary>Spreadsheet cells on the clipboard: tabs between cells, CRLF after each line.</summary>
    Private Shared Sub Copier(ByVal ParamArray lignes As String()())
        ' For example, Copier({"a","b"},{"c","d"}) puts "a" Tab "b" CRLF "c" Tab "d" CRLF on the
        ' clipboard. Every line, the last included, ends with CRLF.
        Clipboard.SetText(String.Concat(lignes.Select(Function(l) String.Join(vbTab, l) & vbCrLf)))
    End Sub

    ''' <summary>The clean line with one cell replaced.</summary>
    Private Shared Function Sauf(ByVal colonne As Integer, ByVal valeur As String) As String()
        ' Propre is shared by all rows and all tests, so the cell is replaced in a copy. Clone
        ' returns Object, hence the CType.
        Dim ligne As String() = CType(Propre.Clone(), String())
        ligne(colonne) = valeur
        Return ligne
    End Function

    ''' <summary>Pasted with the button, columns set by "Modèle pré-installé", then audited.</summary>
    Private Sub CollerEtAuditer(ByVal ParamArray lignes As String()())
        ' The order matters. Pasting fills the grid, checking the model names the columns (the
        ' naming test asserts the names right after), and the audit needs all seven named columns.
        Copier(lignes)
        Import.btnColler.PerformClick()
        Import.chkModèleQuanelor.Checked = True
        Import.btnAuditerLIgnes.PerformClick()
    End Sub

    ''' <summary>
    ''' One flag per grid row, in row order, so a filter's effect can be compared as a whole array.
    ''' </summary>
    Private Function Visibles() As Boolean()
        Return Import.dtgvImportFromExcel.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Visible).ToArray()
    End Function

    <Fact>
    Public Sub CollerParLeBoutonLeMenuDeLaGrilleEtEdition()
        OuvrirLImport()
        Ui(Sub()
               Dim grille As DataGridView = Import.dtgvImportFromExcel
               ' Pasting through the Edition menu reaches the open import grid and fills it line
               ' by line: row 0 gets a, b and row 1 gets c, d.
               Copier({"a", "b"}, {"c", "d"})
               Principal.mnuEdColler.PerformClick()
               Assert.Equal({"a", "b", "c", "d"}, {grille(0, 0).Value, grille(1, 0).Value, grille(0, 1).Value, grille(1, 1).Value})
               Import.CntxtRALRENIASelectionner.PerformClick()
               Principal.mnuEdCopier.PerformClick()
               ' Carriage returns are removed so only tabs and line breaks are compared. Unlike
               ' Copier's text, the grid's copy has no break after its last line.
               Assert.Equal("a" & vbTab & "b" & vbLf & "c" & vbTab & "d", Clipboard.GetText().Replace(vbCr, ""))
               ' The grid's own copy, pasted back after Vider, gives every row again.
               Import.CntxtMnuVider.PerformClick()
               ' The caption is set to something else first, so the paste is shown to be what
               ' restores "&Annuler".
               Import.btnAnnuler.Text = "&Quitter"
               Principal.mnuEdColler.PerformClick()
               Assert.Equal(2, grille.RowCount)
               Assert.Equal("&Annuler", Import.btnAnnuler.Text)
               ' Copier on an empty grid shows the error and the window stays.
               Import.CntxtMnuVider.PerformClick()
               Principal.mnuEdCopier.PerformClick()
               Assert.Same(Import, Principal.ActiveMdiChild)
               Copier({"e", "f", "g"})
               Import.btnColler.PerformClick()
               Assert.Equal(1, grille.RowCount)
               Assert.Equal("g", grille(2, 0).Value)
               Assert.Equal("&Annuler", Import.btnAnnuler.Text)
               ' There are three one-cell lines and the grid holds one row before this paste. The
               ' result is 3 rows, not 4, so the paste replaces the rows instead of appending.
               Copier({"h"}, {"i"}, {"j"})
               Import.CntxtRALRENIAColler.PerformClick()
               Assert.Equal(3, grille.RowCount)
               Assert.Equal("j", grille(0, 2).Value)
           End Sub)
        ' Across all these steps exactly one message box appears: the error from copying the empty
        ' grid.
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub LeMenuDeLaGrilleAffecteUneColonneEtLAuditExigeLesSept()
        OuvrirLImport()
        Ui(Sub()
               Copier(Propre)
               Import.btnColler.PerformClick()
               ' Raising the mouse-enter on cell (2, 0) records column 2 as the one under the
               ' mouse, which the context menu's C.I.N item then renames.
               Declencher(Import.dtgvImportFromExcel, "OnCellMouseEnter", New DataGridViewCellEventArgs(2, 0))
               Import.CntxtRalreniaCIN.PerformClick()
               Assert.Equal({"DET_CIN", "C.I.N"}, {Import.dtgvImportFromExcel.Columns(2).Name, Import.dtgvImportFromExcel.Columns(2).HeaderText})
               ' Only one column is named here. The audit then lists all seven required header
               ' texts in one box, adds no column (7 stay) and leaves the import button disabled.
               Import.btnAuditerLIgnes.PerformClick()
               Assert.Equal({"Les colonnes ci-dessous doivent obligatoirement exister dans les données à importer :" & vbNewLine & vbNewLine &
                             "- Num. RALRENIA" & vbNewLine & "- Nom & Prénom" & vbNewLine & "- C.I.N" & vbNewLine & "- Brut Mois 1" & vbNewLine &
                             "- Brut Mois 2" & vbNewLine & "- Brut Mois 3" & vbNewLine & "- Brut Total"}, Messages)
               Assert.Equal(7, Import.dtgvImportFromExcel.ColumnCount)
               Assert.False(Import.btnImporterDonnées.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub LAuditMarqueChaqueLigneFautiveEnRougeAvecSonMessage()
        OuvrirLImport()
        Ui(Sub()
               ' There are nine rows. Rows 0 and 4 start clean, and each other row breaks exactly
               ' one column, from 0 to 6 in order.
               Copier(Propre, Sauf(0, "12x"), Sauf(1, ""), Sauf(2, "12 34"), Propre, Sauf(3, "x"), Sauf(4, "1.2.3"), Sauf(5, ""), Sauf(6, "abc"))
               Import.btnColler.PerformClick()
               Import.chkModèleQuanelor.Checked = True
               Assert.Equal({"DET_RALRENIA_SALARIE", "DET_NOM_PRENOM", "DET_CIN", "DET_SAL_BRUT1", "DET_SAL_BRUT2", "DET_SAL_BRUT3", "DET_SAL_TOTAL"},
                            Import.dtgvImportFromExcel.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
               ' A CIN check that throws (a cell holding no text).
               Import.dtgvImportFromExcel(2, 4).Value = New Object()
               ' The failure is reported through the COMMENTAIRE column rather than ending the
               ' audit. Row 4 gets the same CIN message as row 3's "12 34".
               Import.btnAuditerLIgnes.PerformClick()
               Dim cin As String = "Le champs 'C.I.N' doit respecter la structure d'une CIN."
               Assert.Equal({"", "Le champs 'Numéro RALRENIA' doit être composé de chiffres exclusivement", "Le champs 'Nom & Prénom' ne doit pas être vide.",
                             cin, cin, "Le champs 'Brut Mois 1' doit être de type double.", "Le champs 'Brut Mois 2' doit être de type double.",
                             "Le champs 'Brut Mois 3' doit être de type double.", "Le champs 'Brut Total' doit être de type double."},
                            Import.dtgvImportFromExcel.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("COMMENTAIRE").Value))
               Assert.Equal(Color.Blue, Import.dtgvImportFromExcel.Rows(0).DefaultCellStyle.ForeColor)
               Assert.All(Import.dtgvImportFromExcel.Rows.Cast(Of DataGridViewRow).Skip(1), Sub(r) Assert.Equal(Color.Red, r.DefaultCellStyle.ForeColor))
               ' The button is enabled even though the rows hold blocking errors. The import test
               ' shows the import then refusing with a message.
               Assert.True(Import.btnImporterDonnées.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub LesFiltresEtLaSuppressionDeLaSelection()
        OuvrirLImport()
        Ui(Sub()
               ' Row 1's number "12x" is the only blocking error. Rows 0 and 2 are clean, and none
               ' of the three rows has a non-blocking error.
               CollerEtAuditer(Propre, Sauf(0, "12x"), Sauf(1, "Salah"))
               Import.optErreursBloquantes.Checked = True
               Assert.Equal({False, True, False}, Visibles())
               Import.optErreursNonBloquantes.Checked = True
               Assert.Equal({False, False, False}, Visibles())
               Import.optHorsErreursBloquantes.Checked = True
               Assert.Equal({True, False, True}, Visibles())
               Import.optToutes.Checked = True
               Assert.Equal({True, True, True}, Visibles())
               Import.dtgvImportFromExcel.CurrentCell = Import.dtgvImportFromExcel(0, 1)
               ' The queued answer goes to the delete confirmation box. Only the current row, row
               ' 1, is removed.
               Reponses.Enqueue(DialogResult.Yes)
               Import.CntxtRalreniaSupprimer.PerformClick()
               Assert.Equal({"Ali Ben", "Salah"}, Import.dtgvImportFromExcel.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
           End Sub)
    End Sub

    <Fact>
    Public Sub LImportNumeroteApresLesLignesDuTrimestreEtTientLeJournal()
        Dim journal As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Quanelor Consult", "ObteRio", "JI.txt")
        ' The folder that the program's first start makes.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(journal))
        ' The journal is deleted first, so its absence after the refused import shows that nothing
        ' was written.
        If IO.File.Exists(journal) Then IO.File.Delete(journal)
        ' The existing T1 lines are numbered 000012 and 000003, out of order, and a T2 line has
        ' 000050. New lines must continue after T1's largest number, 12, not after T2's number or
        ' the row count.
        For Each ligne As String() In {({"T1", "000012"}), ({"T1", "000003"}), ({"T2", "000050"})}
            Sql(Base, "INSERT INTO _003_DETAILS_ANNEXES (DET_DOSSIER, DET_EXERCICE, DET_ANNEXE, DET_TRIMESTRE, DET_NUM_ORDRE) VALUES ('D01', '2024', 'CNS', @0, @1)", ligne(0), ligne(1))
        Next
        OuvrirLImport()
        Ui(Sub()
               ' The empty name is a blocking error, so the import stops at the message and writes
               ' no journal.
               CollerEtAuditer(Propre, Sauf(1, ""))
               Import.btnImporterDonnées.PerformClick()
               Assert.Equal({"Il existe encore des erreurs bloquantes, veuillez nettoyer les données à importer."}, Messages)
               Assert.False(IO.File.Exists(journal))
           End Sub)
        Ui(Sub()
               ' This paste of two clean rows is imported without a new audit. The row "123456" is
               ' stored split: "1234" padded to "00001234" and the last two digits "56" as the
               ' key.
               Copier(Propre, {"123456", "Salah", "11234567", "1", "2", "3,25", "6,25"})
               Import.btnColler.PerformClick()
               Import.btnImporterDonnées.PerformClick()
           End Sub)
        ' A separate Ui call lets the import's success message and the closing of its window be
        ' handled first.
        Ui(Sub()
               Assert.Equal("Opération terminée avec succès." & vbNewLine & "Veuillez consulter le journal d'import.", Messages.Last())
               Assert.DoesNotContain(Principal.MdiChildren, Function(f) TypeOf f Is frmImportExcel)
               Dim lignes As DataRowCollection = ConnexionBDD.DTS(Base, "_003_DETAILS_ANNEXES", "DET_TRIMESTRE", "=", "T1").Tables(0).Rows
               ' The two imported rows get 000013 and 000014, next after the largest T1 number.
               Assert.Equal({"000003", "000012", "000013", "000014"}, lignes.Cast(Of DataRow).Select(Function(r) r("DET_NUM_ORDRE")))
               Assert.Equal({"CNS", "00001234", "56", "Salah", "11234567", "1", "2", "3,25", "6,25", ""},
                            {"DET_ANNEXE", "DET_RALRENIA_SALARIE", "DET_RALRENIA_CLEF", "DET_NOM_PRENOM", "DET_CIN", "DET_SAL_BRUT1", "DET_SAL_BRUT2", "DET_SAL_BRUT3", "DET_SAL_TOTAL", "DET_NUM_INTERNE"}.Select(Function(c) CStr(lignes(3)(c))))
               Dim saisie As frmSaisieTrimestre = ObteRio.My.MyProject.Forms.frmSaisieTrimestre
               Assert.Equal(4, saisie.dtgvDétails.RowCount)
               ' The quarter window reloads its grid to 4 rows and offers 000015 as the next
               ' number.
               Assert.Equal("000015", saisie.txtNumOrdre.Text)
               Dim texte As String() = IO.File.ReadAllLines(journal)
               ' The journal's fourth and fifth lines name the dossier and the quarter. The count
               ' is written on five digits.
               Assert.Equal({"DOSSIER D01 - SOCIETE UN", "EXERCICE : 2024 - TRIMESTRE : 1"}, texte.Skip(3).Take(2))
               Assert.Contains("NBRE D'ENREGISTREMENTS IMPORTEES : 00002", texte)
           End Sub)
    End Sub
End Class
