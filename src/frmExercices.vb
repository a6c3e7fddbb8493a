Public Class frmExercices

    'CODES TABLES :
    Const TABLE_EXERCICES As String = "_002_EXERCICES"

    Dim DTS_EXERCICES As DataSet
    Dim DTT_EXERCICES As DataTable
    Dim DTR_EXERCICES As DataRow
    ' Set once an exercise is added in this window, so that its closing loads the main window's menu.
    Dim EXERCICE_AJOUTE As Boolean

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmExercices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler

        'Centrer la fenetre par rapport au parent
        Me.CenterToParent()

        ' Only the exercises of the dossier open in the main window are listed and added.
        DTS_EXERCICES = DTS(My.Settings.lblPathMDB, TABLE_EXERCICES, "EXE_DOSSIER", "=", My.Settings.lblCodeDossier)
        DTT_EXERCICES = DTS_EXERCICES.Tables(TABLE_EXERCICES)
        dtgvExercices.DataSource = DTT_EXERCICES
        Call Mise_En_forme_Grille.MISE_EN_FORME_GRILLEE(dtgvExercices)
        Call GESTION_COLONNES(dtgvExercices.Columns("EXE_DOSSIER"), False, "Dossier", 70, False, 1)
        Call GESTION_COLONNES(dtgvExercices.Columns("EXE_EXERCICE"), True, "Exercice", 120, False, 2)

        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds the year typed as a new exercise of the dossier. The main window loads it into its
    ''' exercise menu when this window closes.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim EXERCICE As String = Trim(txtExercice.Text)

        ' Un exercice est une année sur quatre chiffres ; une saisie vide est refusée ici aussi.
        If Not EXERCICE Like "####" Then
            MsgBox("Veuillez saisir l'exercice : une année sur quatre chiffres.")
            txtExercice.Focus()
            Exit Sub
        End If
        ' EXERCICE is four digits here, so it can sit in the filter as it is.
        If DTT_EXERCICES.Select("EXE_EXERCICE = '" & EXERCICE & "'").Length > 0 Then
            MsgBox("L'exercice " & EXERCICE & " existe déjà pour ce dossier.")
            txtExercice.Focus()
            Exit Sub
        End If

        DTR_EXERCICES = DTT_EXERCICES.NewRow
        DTR_EXERCICES("EXE_DOSSIER") = My.Settings.lblCodeDossier
        DTR_EXERCICES("EXE_EXERCICE") = EXERCICE
        ' The row joins the grid's table and the database at once.
        AJOUTER_ENREGISTREMENT_A_DATASET(DTR_EXERCICES, DTS_EXERCICES, DTT_EXERCICES, My.Settings.lblPathMDB, TABLE_EXERCICES)
        txtExercice.Clear()
        EXERCICE_AJOUTE = True
    End Sub

    ''' <summary>
    ''' Checking an exercise in the main window closes every window, so the exercises are loaded
    ''' there once this one has closed, and only when one was added.
    ''' </summary>
    Private Sub frmExercices_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If EXERCICE_AJOUTE Then frmPrincipal.CHARGER_EXERCICES_DOSSIER()
    End Sub

End Class
