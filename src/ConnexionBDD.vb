Imports Mono.Data.Sqlite

''' <summary>
''' Access to the database file. SQLite stands in for the Access engine, which can't be had here;
''' every routine opens the file at the path it is given, which must already exist.
''' </summary>
Module ConnexionBDD

    Private Const COLONNE_PROVISOIRE As String = "COLONNE_CREATION"

    Private Function OUVRIR_CONNEXION(ByVal _PATH As String) As SqliteConnection
        ' The code builds its paths with backslashes; the native engine needs the system's own.
        Dim FICHIER As String = _PATH.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If Not IO.File.Exists(FICHIER) Then Throw New IO.FileNotFoundException("Base de données introuvable : " & _PATH, _PATH)
        Dim CONNEXION As New SqliteConnection("Data Source=" & FICHIER)
        CONNEXION.Open()
        Return CONNEXION
    End Function

    Private Sub EXECUTER(ByVal _PATH As String, ByVal _SQL As String)
        Using CONNEXION As SqliteConnection = OUVRIR_CONNEXION(_PATH), COMMANDE As New SqliteCommand(_SQL, CONNEXION)
            COMMANDE.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The AND of the triples whose column is not Nothing: "=" is equality, "+=+" is "contains".
    ''' </summary>
    Private Function CONDITIONS(ByVal COMMANDE As SqliteCommand, ByVal ParamArray TRIPLES() As String) As String
        Dim CLAUSES As New List(Of String)
        For i As Integer = 0 To TRIPLES.Length - 1 Step 3
            If TRIPLES(i) Is Nothing Then Continue For
            Dim PARAMETRE As String = "@v" & (i \ 3)
            If TRIPLES(i + 1) = "+=+" Then
                CLAUSES.Add("[" & TRIPLES(i) & "] LIKE " & PARAMETRE & " ESCAPE '\'")
                COMMANDE.Parameters.AddWithValue(PARAMETRE, "%" & (TRIPLES(i + 2) & "").Replace("\", "\\").Replace("%", "\%").Replace("_", "\_") & "%")
            Else
                CLAUSES.Add("[" & TRIPLES(i) & "] = " & PARAMETRE)
                COMMANDE.Parameters.AddWithValue(PARAMETRE, TRIPLES(i + 2))
            End If
        Next
        If CLAUSES.Count = 0 Then Return ""
        Return " WHERE " & String.Join(" AND ", CLAUSES)
    End Function

    ''' <summary>
    ''' The table's key: its primary key, else its unique index. Empty for a view.
    ''' </summary>
    Private Function CLEF_TABLE(ByVal CONNEXION As SqliteConnection, ByVal _TABLE As String) As List(Of String)
        Dim CLEF As New SortedList(Of Integer, String)
        Using COMMANDE As New SqliteCommand("PRAGMA table_info([" & _TABLE & "])", CONNEXION), LECTEUR As SqliteDataReader = COMMANDE.ExecuteReader()
            While LECTEUR.Read()
                If CInt(LECTEUR("pk")) > 0 Then CLEF.Add(CInt(LECTEUR("pk")), CStr(LECTEUR("name")))
            End While
        End Using
        If CLEF.Count = 0 Then
            Using COMMANDE As New SqliteCommand("PRAGMA index_info([CLEF_" & _TABLE & "])", CONNEXION), LECTEUR As SqliteDataReader = COMMANDE.ExecuteReader()
                While LECTEUR.Read()
                    CLEF.Add(CInt(LECTEUR("seqno")), CStr(LECTEUR("name")))
                End While
            End Using
        End If
        Return CLEF.Values.ToList()
    End Function

    Private Function LIRE(ByVal CONNEXION As SqliteConnection, ByVal COMMANDE As SqliteCommand, ByVal _NOM_TABLE As String) As DataSet
        Dim RESULTAT As New DataSet
        COMMANDE.Connection = CONNEXION
        Using ADAPTATEUR As New SqliteDataAdapter(COMMANDE)
            ADAPTATEUR.Fill(RESULTAT, _NOM_TABLE)
        End Using
        Return RESULTAT
    End Function

    ''' <summary>
    ''' The rows of a table or view that meet every given (column, operator, value), in the order
    ''' of the table's key. The six last values are Nothing or False at every call and add nothing.
    ''' </summary>
    Public Function DTS(ByVal _PATH As String, ByVal _TABLE As String,
                        Optional ByVal _CHAMP1 As String = Nothing, Optional ByVal _OPERATEUR1 As String = Nothing, Optional ByVal _VALEUR1 As String = Nothing,
                        Optional ByVal _CHAMP2 As String = Nothing, Optional ByVal _OPERATEUR2 As String = Nothing, Optional ByVal _VALEUR2 As String = Nothing,
                        Optional ByVal _CHAMP3 As String = Nothing, Optional ByVal _OPERATEUR3 As String = Nothing, Optional ByVal _VALEUR3 As String = Nothing,
                        Optional ByVal _CHAMP4 As String = Nothing, Optional ByVal _OPERATEUR4 As String = Nothing, Optional ByVal _VALEUR4 As String = Nothing,
                        Optional ByVal _CHAMP5 As String = Nothing, Optional ByVal _OPERATEUR5 As String = Nothing, Optional ByVal _VALEUR5 As String = Nothing,
                        Optional ByVal _OPTION1 As Object = Nothing, Optional ByVal _OPTION2 As Object = Nothing, Optional ByVal _OPTION3 As Boolean = False,
                        Optional ByVal _OPTION4 As Object = Nothing, Optional ByVal _OPTION5 As Object = Nothing, Optional ByVal _OPTION6 As Boolean = False) As DataSet
        Using CONNEXION As SqliteConnection = OUVRIR_CONNEXION(_PATH), COMMANDE As New SqliteCommand()
            Dim SQL As String = "SELECT * FROM [" & _TABLE & "]" & CONDITIONS(COMMANDE, _CHAMP1, _OPERATEUR1, _VALEUR1, _CHAMP2, _OPERATEUR2, _VALEUR2, _CHAMP3, _OPERATEUR3, _VALEUR3, _CHAMP4, _OPERATEUR4, _VALEUR4, _CHAMP5, _OPERATEUR5, _VALEUR5)
            Dim CLEF As List(Of String) = CLEF_TABLE(CONNEXION, _TABLE)
            If CLEF.Count > 0 Then SQL &= " ORDER BY [" & String.Join("], [", CLEF) & "]"
            COMMANDE.CommandText = SQL
            Return LIRE(CONNEXION, COMMANDE, _TABLE)
        End Using
    End Function

    ''' <summary>
    ''' Runs the given SELECT as it is written.
    ''' </summary>
    Public Function DTS_SQL_PERSONNALISE(ByVal _PATH As String, ByVal _SQL As String, ByVal _NOM_TABLE As String) As DataSet
        Using CONNEXION As SqliteConnection = OUVRIR_CONNEXION(_PATH), COMMANDE As New SqliteCommand(_SQL)
            Return LIRE(CONNEXION, COMMANDE, _NOM_TABLE)
        End Using
    End Function

    ''' <summary>
    ''' A new table, whose columns are then added by AJOUTER_COLONNE. SQLite can't make a table
    ''' with no column: a provisional one is dropped when the first column comes.
    ''' </summary>
    Public Sub CREER_TABLE(ByVal _PATH As String, ByVal _TABLE As String)
        EXECUTER(_PATH, "CREATE TABLE [" & _TABLE & "] ([" & COLONNE_PROVISOIRE & "] INTEGER)")
    End Sub

    ''' <summary>
    ''' _TYPE: TEXTE, DOUBLE, DATE, MEMO or BOOLEAN (a Yes/No: never Null, False unless set).
    ''' </summary>
    Public Sub AJOUTER_COLONNE(ByVal _PATH As String, ByVal _TABLE As String, ByVal _COLONNE As String, ByVal _TYPE As String)
        Dim TYPE_SQL As String
        Select Case _TYPE
            Case "TEXTE" : TYPE_SQL = "TEXT"
            Case "DOUBLE" : TYPE_SQL = "DOUBLE"
            Case "DATE" : TYPE_SQL = "DATETIME"
            Case "MEMO" : TYPE_SQL = "TEXT" ' A type named MEMO has NUMERIC affinity in SQLite, which stores "007" as 7.
            Case "BOOLEAN" : TYPE_SQL = "BOOLEAN NOT NULL DEFAULT 0"
            Case Else : Throw New ArgumentException("Type de colonne inconnu : " & _TYPE)
        End Select
        Using CONNEXION As SqliteConnection = OUVRIR_CONNEXION(_PATH)
            Using COMMANDE As New SqliteCommand("ALTER TABLE [" & _TABLE & "] ADD COLUMN [" & _COLONNE & "] " & TYPE_SQL, CONNEXION)
                COMMANDE.ExecuteNonQuery()
            End Using
            Using COMMANDE As New SqliteCommand("SELECT COUNT(*) FROM pragma_table_info(@t) WHERE name = @c", CONNEXION)
                COMMANDE.Parameters.AddWithValue("@t", _TABLE)
                COMMANDE.Parameters.AddWithValue("@c", COLONNE_PROVISOIRE)
                If CInt(COMMANDE.ExecuteScalar()) = 0 Then Exit Sub
            End Using
            Using COMMANDE As New SqliteCommand("ALTER TABLE [" & _TABLE & "] DROP COLUMN [" & COLONNE_PROVISOIRE & "]", CONNEXION)
                COMMANDE.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The non-empty columns become the table's key. SQLite can't add a primary key to a table
    ''' that exists; a unique index can.
    ''' </summary>
    Public Sub AJOUTER_CLEFS_TABLE(ByVal _PATH As String, ByVal _TABLE As String, ByVal _CLEF1 As String, ByVal _CLEF2 As String, ByVal _CLEF3 As String, ByVal _CLEF4 As String, ByVal _CLEF5 As String, ByVal _CLEF6 As String, ByVal _CLEF7 As String, ByVal _CLEF8 As String)
        Dim COLONNES As New List(Of String)
        For Each CLEF As String In {_CLEF1, _CLEF2, _CLEF3, _CLEF4, _CLEF5, _CLEF6, _CLEF7, _CLEF8}
            If CLEF <> "" Then COLONNES.Add("[" & CLEF & "]")
        Next
        EXECUTER(_PATH, "CREATE UNIQUE INDEX [CLEF_" & _TABLE & "] ON [" & _TABLE & "] (" & String.Join(", ", COLONNES) & ")")
    End Sub

    Private Sub AJOUTER_PARAMETRES(ByVal COMMANDE As SqliteCommand, ByVal _ROW As DataRow, ByVal _DT As DataTable)
        For i As Integer = 0 To _DT.Columns.Count - 1
            COMMANDE.Parameters.AddWithValue("@p" & i, _ROW(i))
        Next
    End Sub

    ''' <summary>
    ''' Adds the new row to _DT and inserts it into the table at once.
    ''' </summary>
    Public Sub AJOUTER_ENREGISTREMENT_A_DATASET(ByVal _ROW As DataRow, ByVal _DTS As DataSet, ByVal _DT As DataTable, ByVal _PATH As String, ByVal _TABLE As String)
        For Each COLONNE As DataColumn In _DT.Columns
            If COLONNE.DataType Is GetType(Boolean) AndAlso IsDBNull(_ROW(COLONNE)) Then _ROW(COLONNE) = False
        Next
        _DT.Rows.Add(_ROW)
        Dim NOMS As New List(Of String), VALEURS As New List(Of String)
        For i As Integer = 0 To _DT.Columns.Count - 1
            NOMS.Add("[" & _DT.Columns(i).ColumnName & "]")
            VALEURS.Add("@p" & i)
        Next
        Using CONNEXION As SqliteConnection = OUVRIR_CONNEXION(_PATH), COMMANDE As New SqliteCommand("INSERT INTO [" & _TABLE & "] (" & String.Join(", ", NOMS) & ") VALUES (" & String.Join(", ", VALEURS) & ")", CONNEXION)
            AJOUTER_PARAMETRES(COMMANDE, _ROW, _DT)
            COMMANDE.ExecuteNonQuery()
        End Using
        _ROW.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Updates the record that the table's key finds with the row's original values, then accepts
    ''' the change, so that the same table can be saved again row after row.
    ''' </summary>
    Public Sub MODIFIER_ENREGISTREMENT_A_DATASET(ByVal _ROW As DataRow, ByVal _DTS As DataSet, ByVal _DT As DataTable, ByVal _PATH As String, ByVal _TABLE As String)
        Using CONNEXION As SqliteConnection = OUVRIR_CONNEXION(_PATH), COMMANDE As New SqliteCommand()
            Dim CLEF As List(Of String) = CLEF_TABLE(CONNEXION, _TABLE)
            If CLEF.Count = 0 Then Throw New InvalidOperationException("La table " & _TABLE & " n'a pas de clef.")
            Dim AFFECTATIONS As New List(Of String), CRITERES As New List(Of String)
            For i As Integer = 0 To _DT.Columns.Count - 1
                AFFECTATIONS.Add("[" & _DT.Columns(i).ColumnName & "] = @p" & i)
            Next
            AJOUTER_PARAMETRES(COMMANDE, _ROW, _DT)
            For i As Integer = 0 To CLEF.Count - 1
                CRITERES.Add("[" & CLEF(i) & "] = @k" & i)
                COMMANDE.Parameters.AddWithValue("@k" & i, If(_ROW.HasVersion(DataRowVersion.Original), _ROW(CLEF(i), DataRowVersion.Original), _ROW(CLEF(i))))
            Next
            COMMANDE.CommandText = "UPDATE [" & _TABLE & "] SET " & String.Join(", ", AFFECTATIONS) & " WHERE " & String.Join(" AND ", CRITERES)
            COMMANDE.Connection = CONNEXION
            COMMANDE.ExecuteNonQuery()
        End Using
        _ROW.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Deletes the rows that meet every given (column, operator, value), as DTS selects them.
    ''' </summary>
    Public Sub SUPPRIMER_ENREGISTREMENT_DE_DATASET(ByVal _PATH As String, ByVal _TABLE As String,
                        Optional ByVal _CHAMP1 As String = Nothing, Optional ByVal _OPERATEUR1 As String = Nothing, Optional ByVal _VALEUR1 As String = Nothing,
                        Optional ByVal _CHAMP2 As String = Nothing, Optional ByVal _OPERATEUR2 As String = Nothing, Optional ByVal _VALEUR2 As String = Nothing,
                        Optional ByVal _CHAMP3 As String = Nothing, Optional ByVal _OPERATEUR3 As String = Nothing, Optional ByVal _VALEUR3 As String = Nothing,
                        Optional ByVal _CHAMP4 As String = Nothing, Optional ByVal _OPERATEUR4 As String = Nothing, Optional ByVal _VALEUR4 As String = Nothing,
                        Optional ByVal _CHAMP5 As String = Nothing, Optional ByVal _OPERATEUR5 As String = Nothing, Optional ByVal _VALEUR5 As String = Nothing,
                        Optional ByVal _OPTION1 As Object = Nothing, Optional ByVal _OPTION2 As Object = Nothing, Optional ByVal _OPTION3 As Boolean = False,
                        Optional ByVal _OPTION4 As Object = Nothing, Optional ByVal _OPTION5 As Object = Nothing, Optional ByVal _OPTION6 As Boolean = False)
        Using CONNEXION As SqliteConnection = OUVRIR_CONNEXION(_PATH), COMMANDE As New SqliteCommand()
            COMMANDE.CommandText = "DELETE FROM [" & _TABLE & "]" & CONDITIONS(COMMANDE, _CHAMP1, _OPERATEUR1, _VALEUR1, _CHAMP2, _OPERATEUR2, _VALEUR2, _CHAMP3, _OPERATEUR3, _VALEUR3, _CHAMP4, _OPERATEUR4, _VALEUR4, _CHAMP5, _OPERATEUR5, _VALEUR5)
            COMMANDE.Connection = CONNEXION
            COMMANDE.ExecuteNonQuery()
        End Using
    End Sub

End Module
