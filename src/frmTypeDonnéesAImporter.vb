Public Class frmTypeDonnéesAImporter

    ''' <summary>
    ''' Set by frmImportExcel before Show: the quarter of the import, "T1" to "T4".
    ''' </summary>
    Public ANNEXE As String

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    ''' <summary>
    ''' Lists the columns that the import takes, with the headers the audit looks for. The seven
    ''' required ones are those the audit demands; Num. Interne may be missing, the import then
    ''' stores it empty.
    ''' </summary>
    Private Sub frmTypeDonnéesAImporter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.AcceptButton = btnAnnuler
        Me.CancelButton = btnAnnuler

        'Centrer la fenetre par rapport au parent
        Me.CenterToParent()

        lblTitre.Text = "Colonnes des données à importer au trimestre " & Microsoft.VisualBasic.Right(ANNEXE, 1) & "." & vbNewLine & _
            "La case « Modèle pré-installé » affecte les sept premières colonnes dans cet ordre."

        ' Les montants sont lus avec le séparateur décimal du poste, puis arrondis au millième.
        Dim MONTANT As String = "Nombre décimal, ex. " & Format(1234.567, "0.000") & " ; arrondi à 3 décimales"
        Call Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(dtgvFormat)
        With dtgvFormat.Rows
            .Add("Num. RALRENIA", "Oui", "Chiffres seulement : matricule (8) puis clef (2), complété à gauche par des zéros")
            .Add("Nom & Prénom", "Oui", "Texte non vide ; 40 caractères retenus")
            .Add("C.I.N", "Oui", "8 chiffres (C.I.N) ou lettres et chiffres (passeport)")
            .Add("Brut Mois 1", "Oui", MONTANT)
            .Add("Brut Mois 2", "Oui", MONTANT)
            .Add("Brut Mois 3", "Oui", MONTANT)
            .Add("Brut Total", "Oui", MONTANT)
            .Add("Num. Interne", "Non", "Texte libre ; vide si la colonne manque")
        End With
        Call GESTION_COLONNES(dtgvFormat.Columns("colColonne"), True, "Colonne", 130, False, 1)
        Call GESTION_COLONNES(dtgvFormat.Columns("colObligatoire"), True, "Obligatoire", 90, False, 2)
        Call GESTION_COLONNES(dtgvFormat.Columns("colFormat"), True, "Format", 300, False, 1)
        dtgvFormat.Columns("colFormat").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub dtgvFormat_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dtgvFormat.CellFormatting
        ' Mono draws the "&" of a cell as an accelerator and hides it ("Nom  Prénom"), where .NET
        ' shows it; doubled, Mono shows one.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Value = Replace(CStr(e.Value), "&", "&&")
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

End Class
