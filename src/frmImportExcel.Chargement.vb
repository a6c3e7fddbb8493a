' Sets up the import form as a child of frmPrincipal, fills its grid from the clipboard and lets
' the user clear it again. Load picks the grid's context menu and hides some of its items
' according to ANNEXE, then formats the grid and buttons. btnAnnuler works as a two-state button
' driven by its own text: pasting through PASTEE turns it into "&Annuler", and clearing the grid
' turns it back into "&Quitter". The cell-enter handler keeps the pointer's last cell in
' mouseLocation. Every handler except the cell-enter one catches exceptions and shows the message
' instead of letting them propagate.
Partial Public Class frmImportExcel
    Inherits System.Windows.Forms.Form

    Private Sub frmImportExcel_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Try


            ' Setting MdiParent here is what raises the second Load that the guard above skips.
            ' That skip also keeps the AddHandler calls below from attaching each hover handler
            ' twice.
            MdiParent = frmPrincipal
            ' Top = 0 places the child at the top edge of the parent's client area.
            Top = 0
            ' Importing starts disabled, and nothing in this file turns it back on.
            btnImporterDonnées.Enabled = False

            ' ANNEXE is read only here, so it must be set before the form loads. Any value other
            ' than A1 to A6, Nothing included, falls to the RALRENIA menu.
            Select Case ANNEXE
                Case "A1"
                    dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleAnnexe1
                Case "A2"
                    ' A2 and A3 share CntxtMnuGrilleAnnexe23 and differ only in which items they
                    ' hide. Here the three A203 interest items are hidden.
                    dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleAnnexe23
                    CntxtA203IntérêtsDesAutresCapitauxMobiliers.Visible = False
                    CntxtA203IntérêtsDesComptesSpéciauxDépargne.Visible = False
                    CntxtA203IntérêtsPayésAuxÉtabBancairesNonÉtablis.Visible = False
                Case "A3"


                    ' For A3 the A202 items are hidden instead, so only the entries not listed
                    ' here stay visible.
                    dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleAnnexe23
                    CntxtA202Artistes5.Visible = False
                    CntxtA202HONO5.Visible = False
                    CntxtA202HonoBurExp2_5.Visible = False
                    CntxtA202Jetons20.Visible = False
                    CntxtA202Loyers15.Visible = False
                    CntxtA202LoyersHotels5.Visible = False
                    CntxtA202MntCommissions15.Visible = False
                    CntxtA202MntCourtage15.Visible = False
                    CntxtA202MntHonorires15.Visible = False
                    CntxtA202MntRémunérationsActivitésNonCommerciales15.Visible = False
                    CntxtA202PVImmob2_5.Visible = False
                    CntxtA202Salaries15.Visible = False

                Case "A4"

                    ' A4, A5 and A6 share CntxtMnuGrilleAnnexe456. Each case hides a different
                    ' subset of its A404, A405, A406 and A400 items.
                    dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleAnnexe456
                    CntxtA405Marche1_5.Visible = False
                    CntxtA405TVA050.Visible = False
                    CntxtA405TVA100.Visible = False
                    cntxtA406MontantRistournesCommerciales.Visible = False
                    cntxtA406AssietteVtesForfait.Visible = False
                    cntxtA406AvanceVentesForfait.Visible = False


                Case "A5"
                    dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleAnnexe456
                    CntxtA404Jetons.Visible = False
                    CntxtA404Loyers15.Visible = False
                    CntxtA404MntCommissions15.Visible = False
                    CntxtA404MntCourtage15.Visible = False
                    CntxtA404MntHonorires15.Visible = False
                    CntxtA404PlusValueActions1030.Visible = False
                    CntxtA404PVImmob2_5.Visible = False
                    CntxtA404RemunActNonCommer15.Visible = False
                    CntxtA404TravauxConstruction.Visible = False
                    CntxtA404TravauxContrôle.Visible = False
                    CntxtA404TravauxMontage.Visible = False
                    CntxtA404RevenusDesValeurs.Visible = False
                    cntxtA406MontantRistournesCommerciales.Visible = False
                    cntxtA406AssietteVtesForfait.Visible = False
                    cntxtA406AvanceVentesForfait.Visible = False


                Case "A6"

                    dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleAnnexe456
                    CntxtA404Jetons.Visible = False
                    CntxtA404Loyers15.Visible = False
                    CntxtA404MntCommissions15.Visible = False
                    CntxtA404MntCourtage15.Visible = False
                    CntxtA404MntHonorires15.Visible = False
                    CntxtA404PlusValueActions1030.Visible = False
                    CntxtA404PVImmob2_5.Visible = False
                    CntxtA404RemunActNonCommer15.Visible = False
                    CntxtA404TravauxConstruction.Visible = False
                    CntxtA404TravauxContrôle.Visible = False
                    CntxtA404TravauxMontage.Visible = False
                    CntxtA404RevenusDesValeurs.Visible = False
                    CntxtA405Marche1_5.Visible = False
                    CntxtA405TVA050.Visible = False
                    CntxtA405TVA100.Visible = False
                    CntxtA400RetenueOpérée.Visible = False
                    CntxtA400MontantNetServi.Visible = False

				Case Else
					dtgvImportFromExcel.ContextMenuStrip = CntxtMnuGrilleRalrenia

			End Select

			' The grid settings below come after MISE_EN_FORME_GRILLEE, so they are the values
			' that remain if that routine sets the same properties.
			MISE_EN_FORME_GRILLEE(dtgvImportFromExcel)
            ' The header height can only be set in EnableResizing mode. Under AutoSize the 50 on
            ' the next line would not hold.
            dtgvImportFromExcel.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            dtgvImportFromExcel.ColumnHeadersHeight = 50
            ' Multiple selection with editing on lets the user select many cells and change pasted
            ' values directly in the grid.
            dtgvImportFromExcel.MultiSelect = True
            dtgvImportFromExcel.ReadOnly = False
            ' Mono copies the hidden row headers as an empty first cell (.NET leaves them out): none are copied.
            dtgvImportFromExcel.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
			MSF_BUTT_DEFAULT(btnAnnuler)
            MSF_BUTT_DEFAULT(btnFormatDonnées)
            MSF_BUTT_DEFAULT(btnAuditerLIgnes)
            MSF_BUTT_DEFAULT(btnColler)
            MSF_BUTT_DEFAULT(btnImporterDonnées)
			AddHandler Me.btnAnnuler.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
			AddHandler Me.btnAnnuler.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE

			AddHandler Me.btnColler.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
			AddHandler Me.btnColler.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE

			AddHandler Me.btnAuditerLIgnes.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
			AddHandler Me.btnAuditerLIgnes.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE

            AddHandler Me.btnImporterDonnées.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
            AddHandler Me.btnImporterDonnées.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE

            AddHandler Me.btnFormatDonnées.MouseMove, AddressOf ALL_CONTROLS_MOUSE_MOVE
            AddHandler Me.btnFormatDonnées.MouseLeave, AddressOf ALL_CONTROLS_MOUSE_LEAVE

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


	Private Sub dtgvImportFromExcel_CellMouseEnter(ByVal sender As Object, ByVal location As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvImportFromExcel.CellMouseEnter


		' The cell is overwritten on every entry. For header cells, RowIndex or ColumnIndex arrive
		' as -1.
		mouseLocation = location

	End Sub

	''' <summary>
	''' Runs the same paste as btnColler, but leaves btnAnnuler's text unchanged.
	''' </summary>
	Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            PASTEE()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form directly, with no check of btnAnnuler's text.
    ''' </summary>
    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnColler_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnColler.Click
        Try


            PASTEE()
            ' The text changes only after PASTEE returns. If PASTEE throws, the catch skips this
            ' line and the button keeps its earlier label.
            btnAnnuler.Text = "&Annuler"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnAnnuler_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnAnnuler.Click


        Try

            ' The '&' marks the access key, so the comparisons must include it. For example, after
            ' a paste the first click clears the grid and relabels the button, and a second click
            ' closes the form. Any other text does nothing.
            If btnAnnuler.Text = "&Quitter" Then
                Me.Close()
            ElseIf btnAnnuler.Text = "&Annuler" Then
                ' Emptying both rows and columns leaves the grid blank, ready for a fresh paste.
                Me.dtgvImportFromExcel.RowCount = 0
                Me.dtgvImportFromExcel.ColumnCount = 0
                btnAnnuler.Text = "&Quitter"

            End If



        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
