' Holds the main window's event handlers: a set of fiscal-year menu items kept as a single choice,
' menu items that open the quarter report, web and mail links, a show/hide toggle for a top panel,
' and a probe for one database table. Clicking a year item checks it, stores its text in
' My.Settings.lblExercice_En_Cours, rebuilds the window title from that setting, then unchecks the
' other year items. Check changes on items 01 to 08 close every open MDI child, so switching years
' clears windows opened under the previous year. The show/hide button is placed by one height
' rule, applied in three handlers. The table probe fills DTS01, DTT01 and MATABLE, and reports its
' outcome in TEST_TABLE_RECAP_EXISTE.
Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DataSet from the last successful run of TESTER_SI_TABLE_RECAP_TRIMESTRE_EXISTE; a failed run
    ''' leaves the earlier value in place.
    ''' </summary>
    Public DTS01 As DataSet
    ''' <summary>
    ''' Table taken by name from DTS01 in the same probe.
    ''' </summary>
    Public DTT01 As DataTable
    ''' <summary>
    ''' Name of the table the probe last queried, used both to load it and to pick it out of the
    ''' DataSet.
    ''' </summary>
    Public MATABLE As String
    ''' <summary>
    ''' True when the probe ran without an exception, False when any exception was caught.
    ''' </summary>
    Public TEST_TABLE_RECAP_EXISTE As Boolean

    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripHor As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Items 01 to 10 behave as one exclusive choice, but only because each Click handler clears
    ''' the others by hand; adding an item means adding it to the clearing list of every handler.
    ''' </summary>
    Friend WithEvents menuFeExercice01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice09 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFeExercice10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnValider As System.Windows.Forms.Button
    Friend WithEvents LinkLabSite As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabMail As System.Windows.Forms.LinkLabel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAfficherMasquer As System.Windows.Forms.Button
    Friend WithEvents picTwitter As System.Windows.Forms.PictureBox
    Friend WithEvents picFacebook As System.Windows.Forms.PictureBox
    Friend WithEvents picLikedIn As System.Windows.Forms.PictureBox
    Friend WithEvents picYoutube As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

#Region " EXERCICE "
    ''' <summary>
    ''' Checking only happens when the item was unchecked, so a second click on the current year
    ''' changes neither the item nor the setting. The title is still rebuilt from settings either
    ''' way.
    ''' </summary>
    Private Sub menuFeExercice09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice09.Click
        If Not menuFeExercice09.Checked Then
            menuFeExercice09.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice09.Text
        End If
        ' The title is the trimmed application title, then the folder code, folder name and year
        ' label from settings, joined by " - ". With title " Gestion ", code "D01", name "Dossier"
        ' and year "Ex. N", it gives "Gestion - D01 - Dossier - Ex. N".
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

        ' The other items are cleared only after this one is set, so a year stays checked
        ' throughout. Clearing an item that was checked raises its CheckedChanged, and for items
        ' 01 to 08 that closes the MDI children.
        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice01.Checked = False
        menuFeExercice10.Checked = False
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so children close whether this year is being
    ''' chosen or left. MdiChildren returns an array, so closing forms inside the loop does not
    ''' disturb the iteration.
    ''' </summary>
    Private Sub menuFeExercice08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice08.CheckedChanged
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    ''' <summary>
    ''' Follows the same check, store, retitle and clear-others order as the handler above. For
    ''' example, with 03 checked, clicking 08 stores 08's text, then clearing 03 closes the children
    ''' a second time, now with none left.
    ''' </summary>
    Private Sub menuFeExercice08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice08.Click
        If Not menuFeExercice08.Checked Then
            menuFeExercice08.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice08.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice01.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
    End Sub

    ''' <summary>
    ''' Same closing rule as item 08; a child form opened under one year does not survive a change
    ''' of year.
    ''' </summary>
    Private Sub menuFeExercice07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice07.CheckedChanged
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    Private Sub menuFeExercice07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice07.Click
        If Not menuFeExercice07.Checked Then
            menuFeExercice07.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice07.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice01.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
    End Sub
    Private Sub menuFeExercice06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice06.CheckedChanged
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    Private Sub menuFeExercice06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice06.Click
        If Not menuFeExercice06.Checked Then
            menuFeExercice06.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice06.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice01.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
    End Sub


    Private Sub menuFeExercice05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice05.CheckedChanged
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    Private Sub menuFeExercice05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice05.Click
        If Not menuFeExercice05.Checked Then
            menuFeExercice05.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice05.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice01.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
    End Sub

    Private Sub menuFeExercice04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice04.CheckedChanged
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    ''' <summary>
    ''' In VB, = binds tighter than Not, so this reads Not (Checked = True), the same test as Not
    ''' Checked in the other handlers.
    ''' </summary>
    Private Sub menuFeExercice04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice04.Click
        If Not menuFeExercice04.Checked = True Then
            menuFeExercice04.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice04.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours

        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice01.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
    End Sub
    ''' <summary>
    ''' Raised again when the handler for another item clears this one, so child windows close even
    ''' when the change comes from code and not from the user.
    ''' </summary>
    Private Sub menuFeExercice03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice03.CheckedChanged
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    Private Sub menuFeExercice03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice03.Click
        If Not menuFeExercice03.Checked Then
            menuFeExercice03.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice03.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        menuFeExercice02.Checked = False
        menuFeExercice01.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False

    End Sub

    Private Sub menuFeExercice02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice02.CheckedChanged
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    Private Sub menuFeExercice02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice02.Click
        If Not menuFeExercice02.Checked Then
            menuFeExercice02.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice02.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        menuFeExercice01.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
    End Sub
    Private Sub menuFeExercice01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice01.CheckedChanged
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next
    End Sub
    ''' <summary>
    ''' Mirrors the other year handlers; only the item that is set and the list of items cleared
    ''' differ.
    ''' </summary>
    Private Sub menuFeExercice01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFeExercice01.Click
        If Not menuFeExercice01.Checked Then
            menuFeExercice01.Checked = True
            My.Settings.lblExercice_En_Cours = menuFeExercice01.Text
        End If
        Me.Text = My.Application.Info.Title.Trim & " - " & My.Settings.lblCodeDossier & " - " & My.Settings.lblRaisonDossier & " - " & My.Settings.lblExercice_En_Cours
        menuFeExercice02.Checked = False
        menuFeExercice03.Checked = False
        menuFeExercice04.Checked = False
        menuFeExercice05.Checked = False
        menuFeExercice06.Checked = False
        menuFeExercice07.Checked = False
        menuFeExercice08.Checked = False
        menuFeExercice09.Checked = False
        menuFeExercice10.Checked = False
    End Sub

#End Region

    Private Sub mnuReAnnexe1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReAnnexe1.Click
        ' frmEtat is the shared default instance, and TRIMESTRE must be set before Show. An
        ' instance already open is closed first, so that its Load runs again for this quarter.
        frmEtat.Close()
        frmEtat.TRIMESTRE = "T1"
        frmEtat.Show()
    End Sub
    ''' <summary>
    ''' Same close, set quarter, show order as the first quarter item, with the code T2; the order
    ''' matters for the same reason.
    ''' </summary>
    Private Sub mnuReAnnexe2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReAnnexe2.Click
        frmEtat.Close()
        frmEtat.TRIMESTRE = "T2"
        frmEtat.Show()
    End Sub
    Private Sub mnuReAnnexe3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReAnnexe3.Click
        frmEtat.Close()
        frmEtat.TRIMESTRE = "T3"
        frmEtat.Show()
    End Sub
    Private Sub mnuReAnnexe4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReAnnexe4.Click
        frmEtat.Close()
        frmEtat.TRIMESTRE = "T4"
        frmEtat.Show()
    End Sub

    ''' <summary>
    ''' Opens the default instance of frmRéférencement; the button's look is handled separately by
    ''' the mouse enter and leave handlers.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        frmRéférencement.Show()
    End Sub
    ''' <summary>
    ''' LinkVisited is set before the launch, so the link shows as visited even when the launch
    ''' fails. Any exception from Process.Start, such as no program being registered for the
    ''' address, ends in the same fixed message.
    ''' </summary>
    Private Sub LinkLabSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabSite.LinkClicked
        Try
            LinkLabSite.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.editeur-logiciel.example/")
        Catch
            MsgBox("Impossible d'ouvrir le lien.")
        End Try
    End Sub

    ''' <summary>
    ''' A mailto address is handed to whatever mail program the system has registered; with none,
    ''' Process.Start throws and the message box is shown instead.
    ''' </summary>
    Private Sub LinkLabMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabMail.LinkClicked
        Try
            LinkLabMail.LinkVisited = True
            Process.Start("mailto:commercial@editeur-logiciel.example")
        Catch
            MsgBox("Impossible de contacter cet E-mail.")
        End Try
    End Sub

    ''' <summary>
    ''' A height of 0 is what marks the panel as hidden; any other height counts as shown. When
    ''' shown, the button sits below the panel, menu and tool strip: with a 24 px menu and a 25 px
    ''' tool strip, Top becomes 250 + 24 + 25 = 299. When hidden, the tool strip height is left out,
    ''' giving 0 + 24 = 24.
    ''' </summary>
    Private Sub btnAfficherMasquer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAfficherMasquer.Click
        If TableLayoutPanel2.Height = 0 Then
            TableLayoutPanel2.Height = 250
            ' Changing the panel height also raises TableLayoutPanel2_Resize, which applies the
            ' same rule. Setting Top here as well keeps the result right even when the height did
            ' not change.
            btnAfficherMasquer.Top = TableLayoutPanel2.Height + MenuStrip.Height + ToolStripHor.Height
            btnAfficherMasquer.Text = "Masquer"
        Else
            TableLayoutPanel2.Height = 0
            btnAfficherMasquer.Top = TableLayoutPanel2.Height + MenuStrip.Height
            btnAfficherMasquer.Text = "Afficher"
        End If
    End Sub

    ''' <summary>
    ''' Repeats the toggle's placement rule so the button keeps its place relative to the panel when
    ''' the window is resized.
    ''' </summary>
    Private Sub frmPrincipal_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If TableLayoutPanel2.Height = 0 Then
            btnAfficherMasquer.Top = TableLayoutPanel2.Height + MenuStrip.Height
        Else
            btnAfficherMasquer.Top = TableLayoutPanel2.Height + MenuStrip.Height + ToolStripHor.Height
        End If
    End Sub

    ''' <summary>
    ''' Same rule again, run whenever the panel's size changes, from the toggle or from layout, so
    ''' the three placement sites must be changed together.
    ''' </summary>
    Private Sub TableLayoutPanel2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableLayoutPanel2.Resize
        If TableLayoutPanel2.Height = 0 Then
            btnAfficherMasquer.Top = TableLayoutPanel2.Height + MenuStrip.Height
        Else
            btnAfficherMasquer.Top = TableLayoutPanel2.Height + MenuStrip.Height + ToolStripHor.Height
        End If
    End Sub

    ''' <summary>
    ''' The enter and leave handlers pass the same button to a matching pair of helpers, so what the
    ''' first changes is handed to the second when the pointer leaves.
    ''' </summary>
    Private Sub btnValider_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.MouseEnter
        MSF_BUTT_MOVE(btnValider)
    End Sub

    Private Sub btnValider_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.MouseLeave
        MSF_BUTT_DEFAULT(btnValider)
    End Sub

    ''' <summary>
    ''' A control's Cursor only applies while the pointer is over that control, so the hand needs no
    ''' reset on leave.
    ''' </summary>
    Private Sub picFacebook_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFacebook.MouseEnter
        picFacebook.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub picTwitter_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTwitter.MouseEnter
        picTwitter.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub picLikedIn_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLikedIn.MouseEnter
        picLikedIn.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub picYoutube_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYoutube.MouseEnter
        picYoutube.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    ''' <summary>
    ''' Starts IExplore.exe by name, maximised, with the page given as its argument, so it does not
    ''' depend on the default browser. If that executable cannot be started, the exception text is
    ''' shown as is.
    ''' </summary>
    Private Sub picFacebook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFacebook.Click
        Try
            Dim psi As New System.Diagnostics.ProcessStartInfo("IExplore.exe")
            psi.WindowStyle = ProcessWindowStyle.Maximized
            psi.Arguments = "www.facebook.com/EditeurLogiciel"
            System.Diagnostics.Process.Start(psi)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same launch pattern as the picture above, with a different page argument.
    ''' </summary>
    Private Sub picTwitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTwitter.Click
        Try
            Dim psi As New System.Diagnostics.ProcessStartInfo("IExplore.exe")
            psi.WindowStyle = ProcessWindowStyle.Maximized
            psi.Arguments = "https://twitter.com/EditeurLogiciel"
            System.Diagnostics.Process.Start(psi)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same launch pattern; the address is passed whole as one argument string.
    ''' </summary>
    Private Sub picLikedIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLikedIn.Click
        Try
            Dim psi As New System.Diagnostics.ProcessStartInfo("IExplore.exe")
            psi.WindowStyle = ProcessWindowStyle.Maximized
            psi.Arguments = "http://www.linkedin.com/groups/Editeur-Logiciel-0000000?home=&gid=0000000&trk=anet_ug_hm"
            System.Diagnostics.Process.Start(psi)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same launch pattern as the other social pictures; all four fail the same way when the
    ''' executable is missing.
    ''' </summary>
    Private Sub picYoutube_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picYoutube.Click
        Try
            Dim psi As New System.Diagnostics.ProcessStartInfo("IExplore.exe")
            psi.WindowStyle = ProcessWindowStyle.Maximized
            psi.Arguments = "http://www.youtube.com/user/editeurlogiciel?feature=mhee"
            System.Diagnostics.Process.Start(psi)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Panel visibility is copied from the item's check state at click time, so a checked item
    ''' shows TableLayoutPanel4 and an unchecked one hides it.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        TableLayoutPanel4.Visible = ToolStripMenuItem1.Checked
    End Sub

    ''' <summary>
    ''' Opens the default instance of frmCheminAcces from the file menu.
    ''' </summary>
    Private Sub mnuFiCheminDeLaBaseDeDonnées_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFiCheminDeLaBaseDeDonnées.Click
        frmCheminAcces.Show()
    End Sub

    ''' <summary>
    ''' Detects a table by trying to load it, so any exception, whether the table is missing, the
    ''' path is bad or the file is locked, yields False.
    ''' </summary>
    Private Sub TESTER_SI_TABLE_RECAP_TRIMESTRE_EXISTE()
        Try
            MATABLE = "_004_TRIMESTRES"
            Dim NB_LIGN As Integer = 0
            ' DTS is handed the database path from settings and the table name; its other
            ' arguments are passed as Nothing or False. If it throws, DTS01 and DTT01 keep their
            ' earlier values.
            DTS01 = DTS(My.Settings.lblPathMDB, MATABLE, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, False, Nothing, Nothing, False)
            DTT01 = DTS01.Tables(MATABLE)
            ' Set only after both the load and the table lookup return without an exception.
            TEST_TABLE_RECAP_EXISTE = True
        Catch ex As Exception
            TEST_TABLE_RECAP_EXISTE = False
        End Try
    End Sub
End Class
