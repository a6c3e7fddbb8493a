Public Class frmJournalImport

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmJournalImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        ' Only one button: Enter and Escape both close the journal.
        Me.AcceptButton = btnAnnuler
        Me.CancelButton = btnAnnuler

        'Centrer la fenetre par rapport au parent
        Me.CenterToParent()

        ' Same file as the one frmImportExcel appends to at each import.
        Dim FICHIER As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                        & "\Quanelor Consult\ObteRio\JI.txt"
        If IO.File.Exists(FICHIER) Then
            txtJournal.Text = IO.File.ReadAllText(FICHIER)
        Else
            txtJournal.Text = "Le journal d'import est vide : aucune importation n'a encore été faite."
        End If

        Call MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

End Class
