Public Class frmCheminAcces

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmCheminAcces_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler

        'Centrer la fenetre par rapport au parent
        Me.CenterToParent()

        ' Chemin actuel de la base de données
        txtChemin.Text = My.Settings.lblPathMDB

        For Each BOUTON As Button In {btnParcourir, btnAnnuler, btnValider}
            Call MiseenFormeBouton.MSF_BUTT_DEFAULT(BOUTON)
            AddHandler BOUTON.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
            AddHandler BOUTON.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        Next
    End Sub

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        ' A cancelled dialog leaves the path shown as it was.
        OpenFileDialog1.FileName = txtChemin.Text
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then txtChemin.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores the path shown, chosen or typed, in the settings and in the registry, where the next
    ''' start reads it. A file that does not exist is refused.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        If Not IO.File.Exists(txtChemin.Text) Then
            MsgBox("Le fichier " & txtChemin.Text & " n'existe pas." & vbNewLine & "Veuillez choisir la base de données.")
            Exit Sub
        End If
        My.Settings.lblPathMDB = txtChemin.Text
        Clefs_Registres.ENREGISTRER_PATH_REGISTRE(txtChemin.Text)
        MsgBox("Le chemin de la base de données a été enregistré.")
        Me.Close()
    End Sub

End Class
