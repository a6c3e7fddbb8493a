Partial Public Class frmRecapTrimestre
    Inherits System.Windows.Forms.Form

    Private Sub frmRecapTrimestre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.Text = "Préparation Récap. RALRENIA du Trimestre " & My.Settings.lblExercice_En_Cours & "-" & TRIMESTRE
        ' Becoming an MDI child makes Top and Left below relative to the main window's client
        ' area, so the form opens at its top-left corner.
        Me.MdiParent = frmPrincipal
        Me.Top = 0
        Me.Left = 0


        'Remplir la combobox des régimes

        REMPLIR_COMBOBOX_REGIMES()

        'Choisir CNS
        cmbRégimePaie.Text = "CNS"

        ' Only direct children of the form are visited. A button placed inside a panel or tab page
        ' is not styled by this loop.
        For Each CNTRL As Control In Me.Controls
            If TypeOf (CNTRL) Is Button Then
                Call MiseenFormeBouton.MSF_BUTT_DEFAULT(CNTRL)
            End If
        Next

        ' These handlers are attached in Load, which runs once per form instance, so each button
        ' gets one subscription per handler.
        AddHandler btnEnregistrer.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnEnregistrer.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnApercu.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnApercu.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        AddHandler btnActualiser.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnActualiser.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

        ' Each button is passed through the move handler and then the leave handler. The leave
        ' call comes last so the buttons open in their leave look, not the hovered one.
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnEnregistrer, e)
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnAnnuler, e)
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnApercu, e)
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE(btnActualiser, e)

        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnEnregistrer, e)
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnAnnuler, e)
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnApercu, e)
        Call MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE(btnActualiser, e)
    End Sub

    'Fonction vérifiant s'il s'agit d'un nouveau récap
    'C'était  True pour DOSSIER voulu, EXERCICE_CHOISI,ANNEXE_CHOISIE et TRIMESTRE
    '               il y avait entorse à la logique,
    '               car le récap dont le trimestre, etc... était déjà enregistré était considéré comme NOUVEAU
    '               puisque pas encore chargé.Donc j'ai changé pour que False >> C'est enregistré

    Private Function NOUVEL_ENREGISTREMENT(ByVal DOSSIER As String, ByVal EXERCICE As String, ByVal ANNEXE As String, ByVal TRIMESTRE As String) As Boolean
        Dim REC_EXISTANT As Integer

        NOUVEL_ENREGISTREMENT = False

        ' Assigns DTS_TRIMESTRES and DTT_TRIMESTRES, which are not locals, so anything reading
        ' them afterwards sees the rows of this four-key query.
        DTS_TRIMESTRES = ConnexionBDD.DTS(My.Settings.lblPathMDB, TABLE_TRIMESTRE, "TRM_DOSSIER", "=", DOSSIER, "TRM_EXERCICE", "=", EXERCICE, "TRM_ANNEXE", "=", ANNEXE, "TRM_TRIMESTRE", "=", TRIMESTRE)
        DTT_TRIMESTRES = DTS_TRIMESTRES.Tables(TABLE_TRIMESTRE)
        REC_EXISTANT = DTT_TRIMESTRES.Rows.Count

        ' True means nothing is saved yet for this DOSSIER, EXERCICE, ANNEXE and TRIMESTRE. Any
        ' count above zero, duplicates included, gives False, meaning already saved.
        If REC_EXISTANT > 0 Then
            NOUVEL_ENREGISTREMENT = False     'Modif du 21 1 2011 >> Après le test, ce récap n'est plus nouveau,donc false
        Else
            NOUVEL_ENREGISTREMENT = True

        End If

    End Function

End Class
