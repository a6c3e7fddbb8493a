Module Mise_En_forme_Grille

    ''' <summary>
    ''' House look of a list grid, as the dossier chooser has it: white and cornsilk rows, centred
    ''' headers, no row headers, whole rows selected, read-only.
    ''' </summary>
    Public Sub MISE_EN_FORME_GRILLEE(ByVal GRILLE As DataGridView)
        With GRILLE
            .RowsDefaultCellStyle.BackColor = Color.White
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Cornsilk
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .ReadOnly = True
            ' Mono keeps rows 22 pixels high whatever the font and draws no text that does not fit
            ' in them; .NET sizes them on the font.
            .RowTemplate.Height = If(.DefaultCellStyle.Font, .Font).Height + 9
            For Each LIGNE As DataGridViewRow In .Rows
                LIGNE.Height = .RowTemplate.Height
            Next
            ' Mono makes new columns each time the grid is bound again, their headers, widths and
            ' looks lost (.NET keeps the columns of the same fields): each takes back its own.
            Dim ANCIENNES As New Dictionary(Of String, DataGridViewColumn)
            AddHandler .ColumnRemoved, Sub(s, e) ANCIENNES(e.Column.DataPropertyName) = e.Column
            AddHandler .ColumnAdded, Sub(s, e) REPRENDRE_COLONNE(e.Column, ANCIENNES)
        End With
    End Sub

    Private Sub REPRENDRE_COLONNE(ByVal COLONNE As DataGridViewColumn, ByVal ANCIENNES As Dictionary(Of String, DataGridViewColumn))
        Dim ANCIENNE As DataGridViewColumn = Nothing
        If COLONNE.DataPropertyName = "" OrElse Not ANCIENNES.TryGetValue(COLONNE.DataPropertyName, ANCIENNE) Then Exit Sub
        COLONNE.Visible = ANCIENNE.Visible
        COLONNE.HeaderText = ANCIENNE.HeaderText
        COLONNE.Width = ANCIENNE.Width
        COLONNE.AutoSizeMode = ANCIENNE.AutoSizeMode
        COLONNE.DefaultCellStyle = ANCIENNE.DefaultCellStyle
    End Sub

    ''' <summary>
    ''' ALIGNEMENT: 1 left, 2 centre, 3 right. The column's Name and Format are left alone.
    ''' </summary>
    Public Sub GESTION_COLONNES(ByVal COLONNE As DataGridViewColumn, ByVal VISIBLE As Boolean, ByVal ENTETE As String, ByVal LARGEUR As Integer, ByVal FIGEE As Boolean, ByVal ALIGNEMENT As Integer)
        COLONNE.Visible = VISIBLE
        COLONNE.HeaderText = ENTETE
        COLONNE.Width = LARGEUR
        COLONNE.Frozen = FIGEE
        Select Case ALIGNEMENT
            Case 1
                COLONNE.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Case 2
                COLONNE.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Case 3
                COLONNE.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End Select
    End Sub

End Module
