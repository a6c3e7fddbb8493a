''' <summary>
''' Switches the main window between its normal state and a locked state while the quarter entry
''' form is open. Each opening routine writes the quarter code and title onto the default
''' frmSaisieTrimestre instance before showing it, so the form already holds them once displayed.
''' </summary>
Module DiversRépétitifs
    ''' <summary>
    ''' The four OUVRIR routines differ only in quarter code, title number and highlighted button.
    ''' Disabling the menu and every quarter button keeps one entry form open at a time until
    ''' FERMER_TRIMESTRE re-enables them.
    ''' </summary>
    Public Sub OUVRIR_TRIMESTRE_1()
        ' TRIMESTRE_FRM carries the quarter as a code string, T1 to T4 across the four routines.
        frmSaisieTrimestre.TRIMESTRE_FRM = "T1"
        frmPrincipal.mnuTraitements.Enabled = False
        frmPrincipal.tlstrpSaTrimestre1.Enabled = False
        frmPrincipal.tlstrpSaTrimestre2.Enabled = False
        frmPrincipal.tlstrpSaTrimestre3.Enabled = False
        frmPrincipal.tlstrpSaTrimestre4.Enabled = False
        ' The title appends the lblExercice_En_Cours setting, so quarter 1 reads "Saisie Trimestre
        ' 1-" followed by that value.
        frmSaisieTrimestre.Text = "Saisie Trimestre 1-" & My.Settings.lblExercice_En_Cours
        ' Only the chosen quarter's button is whitened, so the disabled toolbar still shows which
        ' quarter is being entered.
        frmPrincipal.tlstrpSaTrimestre1.BackColor = Color.White
        ' Show is modeless, so control returns here at once while the form stays open.
        frmSaisieTrimestre.Show()
    End Sub

    Public Sub OUVRIR_TRIMESTRE_2()
        frmSaisieTrimestre.TRIMESTRE_FRM = "T2"
        frmPrincipal.mnuTraitements.Enabled = False
        frmPrincipal.tlstrpSaTrimestre1.Enabled = False
        frmPrincipal.tlstrpSaTrimestre2.Enabled = False
        frmPrincipal.tlstrpSaTrimestre3.Enabled = False
        frmPrincipal.tlstrpSaTrimestre4.Enabled = False
        ' For quarter 2 the title becomes "Saisie Trimestre 2-" plus the same setting.
        frmSaisieTrimestre.Text = "Saisie Trimestre 2-" & My.Settings.lblExercice_En_Cours
        frmPrincipal.tlstrpSaTrimestre2.BackColor = Color.White
        frmSaisieTrimestre.Show()
    End Sub

    Public Sub OUVRIR_TRIMESTRE_3()
        frmSaisieTrimestre.TRIMESTRE_FRM = "T3"
        frmPrincipal.mnuTraitements.Enabled = False
        frmPrincipal.tlstrpSaTrimestre1.Enabled = False
        frmPrincipal.tlstrpSaTrimestre2.Enabled = False
        frmPrincipal.tlstrpSaTrimestre3.Enabled = False
        frmPrincipal.tlstrpSaTrimestre4.Enabled = False
        frmSaisieTrimestre.Text = "Saisie Trimestre 3-" & My.Settings.lblExercice_En_Cours
        frmPrincipal.tlstrpSaTrimestre3.BackColor = Color.White
        frmSaisieTrimestre.Show()
    End Sub

    Public Sub OUVRIR_TRIMESTRE_4()
        frmSaisieTrimestre.TRIMESTRE_FRM = "T4"
        frmPrincipal.mnuTraitements.Enabled = False
        frmPrincipal.tlstrpSaTrimestre1.Enabled = False
        frmPrincipal.tlstrpSaTrimestre2.Enabled = False
        frmPrincipal.tlstrpSaTrimestre3.Enabled = False
        frmPrincipal.tlstrpSaTrimestre4.Enabled = False
        frmSaisieTrimestre.Text = "Saisie Trimestre 4-" & My.Settings.lblExercice_En_Cours
        frmPrincipal.tlstrpSaTrimestre4.BackColor = Color.White
        frmSaisieTrimestre.Show()
    End Sub


    ''' <summary>
    ''' Undoes any of the four OUVRIR routines: everything is re-enabled and
    ''' every quarter button takes the toolbar colour again.
    ''' </summary>
    Public Sub FERMER_TRIMESTRE()

        ' All five controls are re-enabled unconditionally, matching the set that every opening
        ' routine disables, whichever quarter it was.
        frmPrincipal.mnuTraitements.Enabled = True
        frmPrincipal.tlstrpSaTrimestre1.Enabled = True
        frmPrincipal.tlstrpSaTrimestre2.Enabled = True
        frmPrincipal.tlstrpSaTrimestre3.Enabled = True
        frmPrincipal.tlstrpSaTrimestre4.Enabled = True

        ' Copying ToolStripHor's colour onto all four buttons clears the white mark without
        ' tracking which quarter was open.
        frmPrincipal.tlstrpSaTrimestre1.BackColor = frmPrincipal.ToolStripHor.BackColor
        frmPrincipal.tlstrpSaTrimestre2.BackColor = frmPrincipal.ToolStripHor.BackColor
        frmPrincipal.tlstrpSaTrimestre3.BackColor = frmPrincipal.ToolStripHor.BackColor
        frmPrincipal.tlstrpSaTrimestre4.BackColor = frmPrincipal.ToolStripHor.BackColor

    End Sub
End Module
