Public Class frmJournalImport

    Public Sub New()
        InitializeComponent()
        ' Mono raises Load while it is still making the window, and MdiParent set there leaves a
        ' second window that fails to paint once the form is closed. Set here, before the window
        ' exists, it is the same under .NET, and Load setting it again changes nothing.
        Me.MdiParent = frmPrincipal
    End Sub

    Private Sub frmJournalImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
