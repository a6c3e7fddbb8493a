Imports ObteRio.ConnexionBDD

''' <summary>
''' ConnexionBDD as the forms call it, each test on a fresh copy of the database that ships.
''' </summary>
Public Class ConnexionBDDTests
    ''' <summary>
    ''' Name of the detail table that AJOUTER_LIGNE and most tests read and write.
    ''' </summary>
    Private Const DETAILS As String = "_003_DETAILS_ANNEXES"
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so this initializer runs once per
    ''' test and no test sees rows written by another.
    ''' </summary>
    Private ReadOnly Base As String = NouvelleBase()

    ''' <summary>Adds a detail line of dossier D01, 2011, CNS as frmSaisieTrimestre's Ajouter does.</summary>
    Private Sub AJOUTER_LIGNE(ByVal ORDRE As String, ByVal NOM As String, Optional ByVal TRIMESTRE As String = "T1", Optional ByVal TOTAL As Double = 0)
        ' The whole table is read first so that NewRow gives a row with the table's columns, which
        ' AJOUTER_ENREGISTREMENT_A_DATASET then writes with the table name.
        Dim ds As DataSet = DTS(Base, DETAILS)
        Dim dt As DataTable = ds.Tables(DETAILS)
        Dim r As DataRow = dt.NewRow()
        r("DET_DOSSIER") = "D01" : r("DET_EXERCICE") = "2011" : r("DET_ANNEXE") = "CNS" : r("DET_TRIMESTRE") = TRIMESTRE
        r("DET_NUM_ORDRE") = ORDRE : r("DET_NOM_PRENOM") = NOM : r("DET_SAL_TOTAL") = TOTAL
        AJOUTER_ENREGISTREMENT_A_DATASET(r, ds, dt, Base, DETAILS)
    End Sub

    ''' <summary>
    ''' Joins one column of the first table with spaces, in the order DTS returned the rows, so one
    ''' assertion checks both the values and their order, e.g. "000001 000002 000003".
    ''' </summary>
    Private Shared Function COLONNE(ByVal ds As DataSet, ByVal NOM As String) As String
        Return String.Join(" ", ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r(NOM).ToString()))
    End Function

    <Fact>
    Public Sub LesEgalitesSeCumulentEtLesLignesSuiventLaClef()
        ' The lines are added as 3, 1, 2, plus a fourth in T2, so the next assertion shows that
        ' DTS returns rows sorted by order number and keeps only rows that answer both
        ' field/operator/value triples.
        AJOUTER_LIGNE("000003", "C") : AJOUTER_LIGNE("000001", "A") : AJOUTER_LIGNE("000002", "B") : AJOUTER_LIGNE("000004", "D", "T2")
        Assert.Equal("000001 000002 000003", COLONNE(DTS(Base, DETAILS, "DET_EXERCICE", "=", "2011", "DET_TRIMESTRE", "=", "T1"), "DET_NUM_ORDRE"))
        ' With Nothing in the first triple, only the second one filters.
        Assert.Equal("000004", COLONNE(DTS(Base, DETAILS, Nothing, Nothing, Nothing, "DET_TRIMESTRE", "=", "T2"), "DET_NUM_ORDRE"))
        ' Every line has a quarter, so "=" with an empty value matches none.
        Assert.Equal(0, DTS(Base, DETAILS, "DET_TRIMESTRE", "=", "").Tables(DETAILS).Rows.Count)
    End Sub

    <Fact>
    Public Sub ContientLitLaValeurTelleQuelleEtLaVueCommeUneTable()
        ' The names hold a quote, % and _, so the next assertion shows that "+=+" matches them as
        ' plain characters: "'NEIL 50%_" picks only the first name, not "O'NEIL 501A".
        AJOUTER_LIGNE("000001", "O'NEIL 50%_A") : AJOUTER_LIGNE("000002", "O'NEIL 501A") : AJOUTER_LIGNE("000003", "BEN SALAH")
        ' A view is read through DTS the same way as a table.
        Const VUE As String = "_R_001_BENEFICIAIRES"
        Assert.Equal("O'NEIL 50%_A", COLONNE(DTS(Base, VUE, "DET_DOSSIER", "=", "D01", "DET_NOM_PRENOM", "+=+", "'NEIL 50%_"), "DET_NOM_PRENOM"))
        ' An empty "+=+" value matches all three lines.
        Assert.Equal(3, DTS(Base, VUE, "DET_NOM_PRENOM", "+=+", "").Tables(VUE).Rows.Count)
    End Sub

    <Fact>
    Public Sub UnResultatVideGardeLeSchemaEtLesTypes()
        ' D99 matches no line, yet the table still comes back with every column and its type.
        Dim t As DataTable = DTS(Base, DETAILS, "DET_DOSSIER", "=", "D99").Tables(DETAILS)
        Assert.Equal(0, t.Rows.Count)
        Assert.Equal("DET_DOSSIER DET_EXERCICE DET_ANNEXE DET_TRIMESTRE DET_NUM_ORDRE DET_PAGE DET_NUM DET_RALRENIA_SALARIE DET_RALRENIA_CLEF " &
                     "DET_NOM_PRENOM DET_CIN DET_SAL_BRUT1 DET_SAL_BRUT2 DET_SAL_BRUT3 DET_SAL_TOTAL DET_NUM_INTERNE",
                     String.Join(" ", t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        ' Each tuple is table, column and expected type: amounts come back as Decimal, the logo as
        ' Byte(), dates as DateTime.
        For Each ATTENDU In {Tuple.Create(DETAILS, "DET_NOM_PRENOM", GetType(String)), Tuple.Create(DETAILS, "DET_SAL_TOTAL", GetType(Decimal)),
                             Tuple.Create("_001_SOCIETES", "STE_LOGO", GetType(Byte())), Tuple.Create("_002_REGIMES", "RGM_TAUX_SECURITE", GetType(Double)),
                             Tuple.Create("_002_REGIMES", "RGM_NON_SUPPRIMABLE", GetType(Boolean)), Tuple.Create("_004_TRIMESTRES", "TRM_FAIT_LE", GetType(DateTime)),
                             Tuple.Create("_004_TRIMESTRES", "TRM_OBSERVATIONS", GetType(String))}
            Assert.Equal(ATTENDU.Item3, DTS(Base, ATTENDU.Item1).Tables(ATTENDU.Item1).Columns(ATTENDU.Item2).DataType)
        Next
    End Sub

    <Fact>
    Public Sub AjouterInsereAussitotEtRefuseUnDoublon()
        Dim ds As DataSet = DTS(Base, "_002_REGIMES", "RGM_DOSSIER", "=", "D01")
        Dim dt As DataTable = ds.Tables("_002_REGIMES")
        Dim r As DataRow = dt.NewRow()
        r("RGM_DOSSIER") = "D01" : r("RGM_ID_REGIME") = "SIVP" : r("RGM_TAUX_SECURITE") = 25.75
        AJOUTER_ENREGISTREMENT_A_DATASET(r, ds, dt, Base, "_002_REGIMES")
        ' The D01 filter read no row, so this single row shows the add also puts it into dt.
        Assert.Equal(1, dt.Rows.Count)
        ' The unfiltered read finds the row at once, and the unset RGM_NON_SUPPRIMABLE reads back
        ' as False.
        Dim LU As DataRow = DTS(Base, "_002_REGIMES").Tables("_002_REGIMES").Rows(0)
        Assert.Equal(Of Object)(25.75, LU("RGM_TAUX_SECURITE"))
        Assert.Equal(Of Object)(False, LU("RGM_NON_SUPPRIMABLE"))
        Dim DOUBLON As DataRow = dt.NewRow()
        DOUBLON("RGM_DOSSIER") = "D01" : DOUBLON("RGM_ID_REGIME") = "SIVP"
        ' A second row with the same D01/SIVP pair is refused with an exception.
        Assert.ThrowsAny(Of Exception)(Sub() AJOUTER_ENREGISTREMENT_A_DATASET(DOUBLON, ds, dt, Base, "_002_REGIMES"))
    End Sub

    <Fact>
    Public Sub LesMontantsRestentDesDecimauxExacts()
        AJOUTER_LIGNE("000001", "A", TOTAL:=CDbl("1 026,87"))
        Dim TOTAL As Object = DTS(Base, DETAILS).Tables(DETAILS).Rows(0)("DET_SAL_TOTAL")
        ' Int truncates, so 1026.87 gives exactly 1026870 only if the stored amount is not a hair
        ' below it, which the Decimal column assures.
        Assert.Equal(1026870D, CDec(Int(TOTAL * 1000)))
    End Sub

    <Fact>
    Public Sub ModifierEnregistreParLaClefLigneApresLigne()
        AJOUTER_LIGNE("000001", "A") : AJOUTER_LIGNE("000002", "B")
        Dim ds As DataSet = DTS(Base, DETAILS)
        Dim dt As DataTable = ds.Tables(DETAILS)
        For Each r As DataRow In dt.Rows
            ' DET_NUM takes the last two digits of the order number: "000001" gives "01".
            r("DET_PAGE") = "001" : r("DET_NUM") = Right(r("DET_NUM_ORDRE"), 2)
            MODIFIER_ENREGISTREMENT_A_DATASET(r, ds, dt, Base, DETAILS)
        Next
        ' Changing the key field and saving again updates that row rather than adding one: two
        ' rows remain, and the moved row keeps "01" while it now sorts after "000002".
        dt.Rows(0)("DET_NUM_ORDRE") = "000009"
        MODIFIER_ENREGISTREMENT_A_DATASET(dt.Rows(0), ds, dt, Base, DETAILS)
        Dim LU As DataSet = DTS(Base, DETAILS)
        Assert.Equal("000002 000009", COLONNE(LU, "DET_NUM_ORDRE"))
        Assert.Equal("02 01", COLONNE(LU, "DET_NUM"))
    End Sub

    <Fact>
    Public Sub SupprimerEffaceLesLignesQuiRepondent()
        AJOUTER_LIGNE("000001", "A") : AJOUTER_LIGNE("000002", "B") : AJOUTER_LIGNE("000003", "C", "T2")
        ' Only rows that answer both triples go: the two T1 lines are deleted, the T2 line stays.
        SUPPRIMER_ENREGISTREMENT_DE_DATASET(Base, DETAILS, "DET_DOSSIER", "=", "D01", "DET_TRIMESTRE", "=", "T1")
        Assert.Equal("000003", COLONNE(DTS(Base, DETAILS), "DET_NUM_ORDRE"))
    End Sub

    <Fact>
    Public Sub UnFichierOuUneTableAbsentLeveUneErreur()
        ' A missing file and a missing table both raise.
        Assert.ThrowsAny(Of Exception)(Sub() DTS(Base & ".absent", DETAILS))
        Assert.ThrowsAny(Of Exception)(Sub() DTS(Base, "_ABSENTE"))
    End Sub

    <Fact>
    Public Sub CreerTableEtAjouterColonneDonnentLesColonnesDansLOrdre()
        CREER_TABLE(Base, "_T")
        For Each C In {"A TEXTE", "B DOUBLE", "C DATE", "D MEMO", "E BOOLEAN"}
            ' Each entry is name then type word: TEXTE and MEMO read back as String, DOUBLE as
            ' Double, DATE as DateTime, BOOLEAN as Boolean.
            AJOUTER_COLONNE(Base, "_T", C.Split(" "c)(0), C.Split(" "c)(1))
        Next
        Dim ds As DataSet = DTS(Base, "_T")
        Dim dt As DataTable = ds.Tables("_T")
        Assert.Equal("A:String B:Double C:DateTime D:String E:Boolean", String.Join(" ", dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName & ":" & c.DataType.Name)))
        Dim r As DataRow = dt.NewRow()
        ' "007" keeps its leading zeros in both text kinds.
        r("A") = "007" : r("D") = "007"
        AJOUTER_ENREGISTREMENT_A_DATASET(r, ds, dt, Base, "_T")
        Dim LU As DataRow = DTS(Base, "_T").Tables("_T").Rows(0)
        Assert.Equal(Of Object)("007", LU("A"))
        Assert.Equal(Of Object)("007", LU("D"))
        ' A column already present, a missing table and an existing table name all raise.
        Assert.ThrowsAny(Of Exception)(Sub() AJOUTER_COLONNE(Base, "_T", "A", "TEXTE"))
        Assert.ThrowsAny(Of Exception)(Sub() AJOUTER_COLONNE(Base, "_ABSENTE", "A", "TEXTE"))
        Assert.ThrowsAny(Of Exception)(Sub() CREER_TABLE(Base, "_T"))
    End Sub

    <Fact>
    Public Sub AjouterClefsTableOrdonneEtRefuseUnDoublon()
        CREER_TABLE(Base, "_T")
        AJOUTER_COLONNE(Base, "_T", "A", "TEXTE") : AJOUTER_COLONNE(Base, "_T", "B", "TEXTE")
        ' The key is B then A; the six empty strings leave the other key slots unused.
        AJOUTER_CLEFS_TABLE(Base, "_T", "B", "A", "", "", "", "", "", "")
        Dim ds As DataSet = DTS(Base, "_T")
        Dim AJOUTER = Sub(A As String, B As String)
                          Dim r As DataRow = ds.Tables("_T").NewRow()
                          r("A") = A : r("B") = B
                          AJOUTER_ENREGISTREMENT_A_DATASET(r, ds, ds.Tables("_T"), Base, "_T")
                      End Sub
        AJOUTER("2", "1") : AJOUTER("1", "2") : AJOUTER("1", "1")
        ' (2,1) is already stored, so the key refuses it.
        Assert.ThrowsAny(Of Exception)(Sub() AJOUTER("2", "1"))
        ' Rows come back sorted by B then A: (1,1), (2,1), (1,2), so column A reads "1 2 1".
        Assert.Equal("1 2 1", COLONNE(DTS(Base, "_T"), "A"))
    End Sub

End Class
