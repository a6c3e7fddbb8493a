''' <summary>
''' Activation form that turns the serial number of the drive the program runs from into an expected
''' five-part key and, when the typed key matches, records the chosen paid tier. Load fills the tier
''' list with the tiers above the current one, read from My.Settings.lblEMPType, and shows the
''' serial as "CNS" followed by its number. The five TextChanged handlers enable the validate button
''' only when every box is full. btnValider_Click recomputes the key for the selected tier and
''' compares it with the boxes. On a match it writes the result under HKCU\SOFTWARE\ObteRio, updates
''' the setting and the main form's label, and closes. A shared field remembers the last focused
''' code box so the context menu knows which box to act on.
''' </summary>
Public Class frmRéférencement
    Dim CODE_PROV1 As String, CODE_PROV2 As String, CODE_PROV3 As String, CODE_PROV4 As String, CODE_PROV5 As String
    Dim CODE_DEF1 As String, CODE_DEF2 As String, CODE_DEF3 As String, CODE_DEF4 As String, CODE_DEF5 As String
    Dim TYPE As String
    Dim CODE As Double

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmRéférencement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Me.MdiParent = frmPrincipal
        Me.CancelButton = btnAnnuler
        Me.AcceptButton = btnValider
        btnValider.Enabled = False

        ' Each hashed tier value offers only the tiers above it. A setting that matches none of
        ' the four cases, or the "PRO" case, leaves the list empty, so no tier can be chosen and
        ' btnValider_Click then runs none of its blocks.
        Select Case My.Settings.lblEMPType
            Case CRYPTAGE.MD55("PR")
                cmbTypeRéférencement.Items.Add("PME Gold")
                cmbTypeRéférencement.Items.Add("GROUP Gold")
                cmbTypeRéférencement.Items.Add("PRO Gold")
            Case CRYPTAGE.MD55("PME")
                cmbTypeRéférencement.Items.Add("GROUP Gold")
                cmbTypeRéférencement.Items.Add("PRO Gold")
            Case CRYPTAGE.MD55("GROUP")
                cmbTypeRéférencement.Items.Add("PRO Gold")
            Case CRYPTAGE.MD55("PRO")
                MsgBox("Vous avez déjà la dernière version de ObteRio.")
        End Select

        ' The first three characters of the executable's path, such as "C:\" for a program under
        ' C:, name the drive whose serial is read. btnValider_Click takes the same three
        ' characters, so both places work from the same number.
        Dim Lettre As String = Microsoft.VisualBasic.Left(System.Environment.GetCommandLineArgs(0), 3)
        ' Math.Abs keeps the value non-negative, so "CNS" is never followed by a minus sign and
        ' the key arithmetic always starts from a positive or zero number.
        Dim Serial As Double = Math.Abs(NumSerieDisqueDur.RecupIdHdd(Lettre))
        lblApplication.Text = My.Application.Info.AssemblyName
        lblApplication.ForeColor = Drawing.Color.Brown
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblVersion.ForeColor = Drawing.Color.Blue
        lblNuméroLicence.Text = "CNS" & Serial
        lblNuméroLicence.ForeColor = Drawing.Color.DarkGreen

        '------------------- Mise en forme du bouton -------------------------
        Dim currentControl As Object
        ' Only buttons placed directly on the form are styled. Buttons inside panels or group
        ' boxes belong to their container's Controls collection and are not reached here.
        For Each currentControl In Me.Controls
            If TypeOf currentControl Is Button Then
                MiseenFormeBouton.MSF_BUTT_DEFAULT(currentControl)
            End If
        Next currentControl
        ' Hover handlers are attached at run time, and only for the two action buttons.
        AddHandler Me.btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler Me.btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler Me.btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler Me.btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
    End Sub

    '-------------------- La sortie de la page -----------------------------
    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    '-------------------- Activation et désactivation du bouton valider --------------
    Private Sub txtCode1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode1.TextChanged
        ' The button is enabled only when all five boxes hold exactly MaxLength characters. Each
        ' of the five handlers repeats this same test, so typing or deleting in any box keeps the
        ' button's state current.
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        ' A full box moves focus to the next one. Through AnyTextBox_GotFocus this selects the
        ' next box's text, so further typing replaces it.
        If Len(txtCode1.Text) = txtCode1.MaxLength Then
            txtCode2.Focus()
        End If
    End Sub

    Private Sub txtCode2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode2.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        If Len(txtCode2.Text) = txtCode2.MaxLength Then
            txtCode3.Focus()
        End If
    End Sub

    Private Sub txtCode3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode3.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        If Len(txtCode3.Text) = txtCode3.MaxLength Then
            txtCode4.Focus()
        End If
    End Sub

    Private Sub txtCode4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode4.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        If Len(txtCode4.Text) = txtCode4.MaxLength Then
            txtCode5.Focus()
        End If
    End Sub

    Private Sub txtCode5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode5.TextChanged
        If Len(txtCode1.Text) = txtCode1.MaxLength And Len(txtCode2.Text) = txtCode2.MaxLength And Len(txtCode3.Text) = txtCode3.MaxLength And Len(txtCode4.Text) = txtCode4.MaxLength And Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Enabled = True
        Else
            btnValider.Enabled = False
        End If
        ' The last box hands focus to the validate button, so the key can be submitted straight
        ' away.
        If Len(txtCode5.Text) = txtCode5.MaxLength Then
            btnValider.Focus()
        End If
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim Lettre As String = Microsoft.VisualBasic.Left(System.Environment.GetCommandLineArgs(0), 3)
        ' There are three independent If blocks, one per tier, and the combo text is the only
        ' selector. Text that matches none of them (empty list, nothing chosen) runs no block and
        ' shows no message. The blocks differ only in the multiplier, the five moduli, the six
        ' offsets and the order in which the slices are taken.
        If cmbTypeRéférencement.Text = "PME Gold" Then
            ' The serial is read again from the drive rather than parsed from lblNuméroLicence,
            ' giving the same value the form showed at Load.
            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(Lettre))

            ' Because CODE is whole, Mod on these Doubles gives whole remainders. Example with
            ' CODE = 10: 230 Mod 91 = 48, Mod 29 = 27, Mod 53 = 18, Mod 83 = 64 and Mod 31 = 13,
            ' so CODE_D = 48*27*18*64*13 = 19408896. If any remainder is 0 (CODE = 0 makes all of
            ' them 0), the product is 0 and the key depends only on the offsets.
            Dim CODE_D1 As Double = (23 * CODE) Mod 91
            Dim CODE_D2 As Double = (23 * CODE) Mod 29
            Dim CODE_D3 As Double = (23 * CODE) Mod 53
            Dim CODE_D4 As Double = (23 * CODE) Mod 83
            Dim CODE_D5 As Double = (23 * CODE) Mod 31

            Dim CODE_D As Double = CODE_D1 * CODE_D2 * CODE_D3 * CODE_D4 * CODE_D5
            ' Six hex conversions of CODE_D plus fixed offsets are joined into one string. The
            ' steps after this use only its characters, not its numeric value.
            Dim DB_CODE_D As String = ConvertirDécimal.conv_dec_hex(CODE_D + 41) & ConvertirDécimal.conv_dec_hex(CODE_D + 123) & ConvertirDécimal.conv_dec_hex(CODE_D + 205) & ConvertirDécimal.conv_dec_hex(CODE_D + 287) & ConvertirDécimal.conv_dec_hex(CODE_D + 451) & ConvertirDécimal.conv_dec_hex(CODE_D + 533)
            For a = 1 To Len(DB_CODE_D)
            Next
            ' The 27-character literal in front means the string always has at least 25
            ' characters, so Right(…, 25) always returns a full 25. The hex text is doubled, and
            ' when the doubled text is 25 characters or longer the literal drops out of the result
            ' entirely.
            DB_CODE_D = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" & DB_CODE_D & DB_CODE_D
            DB_CODE_D = Microsoft.VisualBasic.Right(DB_CODE_D, 25)
            ' On the 25-character string, Right(s, n) starts at position 26 − n. The five groups
            ' are therefore positions 1–5, 7–11, 17–21, 12–16 and 21–25. Position 6 is never used,
            ' position 21 appears in groups 3 and 5, and the box order differs from the string
            ' order.
            CODE_PROV1 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 25), 5)
            CODE_PROV2 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 19), 5)
            CODE_PROV3 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 9), 5)
            CODE_PROV4 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 14), 5)
            CODE_PROV5 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 5), 5)
            ' A single mismatched group rejects the whole key. Focus then returns to the first
            ' box, whose text becomes selected.
            If txtCode1.Text = CODE_PROV1 And txtCode2.Text = CODE_PROV2 And txtCode3.Text = CODE_PROV3 And txtCode4.Text = CODE_PROV4 And txtCode5.Text = CODE_PROV5 Then
                ' CreateSubKey opens the key if it already exists, so a repeated activation
                ' overwrites DrvSer, RefTypEmp and RefCodEmp instead of failing. RefCodEmp stores
                ' the MD55 hash of the five joined groups, not the groups themselves.
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DrvSer", CODE.ToString)
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefTypEmp", "PME")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefCodEmp", CRYPTAGE.MD55(CODE_PROV1 & CODE_PROV2 & CODE_PROV3 & CODE_PROV4 & CODE_PROV5))
                My.Computer.Registry.CurrentUser.Close()

                ' The setting holds the hash of the tier name, in the same form Load compares
                ' against when it builds the tier list.
                My.Settings.lblEMPType = CRYPTAGE.MD55("PME")
                ' The setting was assigned just above, so this Select always takes the PME Gold
                ' case.
                Select Case My.Settings.lblEMPType
                    Case CRYPTAGE.MD55("PR")
                        frmPrincipal.lblVersionActuelle.Text = "Démo"
                    Case CRYPTAGE.MD55("PME")
                        frmPrincipal.lblVersionActuelle.Text = "PME Gold"
                    Case CRYPTAGE.MD55("GROUP")
                        frmPrincipal.lblVersionActuelle.Text = "GROUP Gold"
                    Case CRYPTAGE.MD55("PRO")
                        frmPrincipal.lblVersionActuelle.Text = "PRO Gold"
                End Select
                ' A successful activation closes the form. A failed one leaves it open for another
                ' try.
                MsgBox("Congratulations, vous avez obtenu votre licence PME-Gold d'utilisation de ObteRio.")
                Me.Close()
            Else
                MsgBox("Veuillez vérifier votre Serial Number.")
                txtCode1.Focus()
            End If
        End If

        ' The GROUP block uses a multiplier of 11. Its slices later take positions 8–12, 3–7,
        ' 21–25, 13–17 and 18–22, so positions 1–2 are unused and 21–22 are shared by two groups.
        If cmbTypeRéférencement.Text = "GROUP Gold" Then
            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(Lettre))

            ' Since 11 shares no factor with 12, 37, 5, 19 or 13, any CODE divisible by one of
            ' them gives a zero remainder and CODE_D = 0. Example: CODE = 10 gives 110 Mod 5 = 0,
            ' so the six converted values are simply 37, 111, 185, 259, 407 and 481.
            Dim CODE_D1 As Double = (11 * CODE) Mod 12
            Dim CODE_D2 As Double = (11 * CODE) Mod 37
            Dim CODE_D3 As Double = (11 * CODE) Mod 5
            Dim CODE_D4 As Double = (11 * CODE) Mod 19
            Dim CODE_D5 As Double = (11 * CODE) Mod 13

            Dim CODE_D As Double = CODE_D1 * CODE_D2 * CODE_D3 * CODE_D4 * CODE_D5
            Dim DB_CODE_D As String = ConvertirDécimal.conv_dec_hex(CODE_D + 37) & ConvertirDécimal.conv_dec_hex(CODE_D + 111) & ConvertirDécimal.conv_dec_hex(CODE_D + 185) & ConvertirDécimal.conv_dec_hex(CODE_D + 259) & ConvertirDécimal.conv_dec_hex(CODE_D + 407) & ConvertirDécimal.conv_dec_hex(CODE_D + 481)
            For a = 1 To Len(DB_CODE_D)
            Next
            DB_CODE_D = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" & DB_CODE_D & DB_CODE_D
            DB_CODE_D = Microsoft.VisualBasic.Right(DB_CODE_D, 25)
            ' Right(s, n) starts at position 26 − n, so this group is positions 8–12 and the next
            ' is 3–7.
            CODE_PROV1 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 18), 5)
            CODE_PROV2 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 23), 5)
            CODE_PROV3 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 5), 5)
            CODE_PROV4 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 13), 5)
            CODE_PROV5 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 8), 5)
            If txtCode1.Text = CODE_PROV1 And txtCode2.Text = CODE_PROV2 And txtCode3.Text = CODE_PROV3 And txtCode4.Text = CODE_PROV4 And txtCode5.Text = CODE_PROV5 Then
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DrvSer", CODE.ToString)
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefTypEmp", "GROUP")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefCodEmp", CRYPTAGE.MD55(CODE_PROV1 & CODE_PROV2 & CODE_PROV3 & CODE_PROV4 & CODE_PROV5))
                My.Computer.Registry.CurrentUser.Close()

                My.Settings.lblEMPType = CRYPTAGE.MD55("GROUP")
                ' The setting was just set to the GROUP hash, so only the GROUP Gold case matches
                ' here.
                Select Case My.Settings.lblEMPType
                    Case CRYPTAGE.MD55("PR")
                        frmPrincipal.lblVersionActuelle.Text = "Démo"
                    Case CRYPTAGE.MD55("PME")
                        frmPrincipal.lblVersionActuelle.Text = "PME Gold"
                    Case CRYPTAGE.MD55("GROUP")
                        frmPrincipal.lblVersionActuelle.Text = "GROUP Gold"
                    Case CRYPTAGE.MD55("PRO")
                        frmPrincipal.lblVersionActuelle.Text = "PRO Gold"
                End Select
                MsgBox("Congratulations, vous avez obtenu votre licence GROUP-Gold d'utilisation de ObteRio.")
                Me.Close()
            Else
                MsgBox("Veuillez vérifier votre Serial Number.")
                txtCode1.Focus()
            End If
        End If

        ' The PRO block uses a multiplier of 3. Because 21 = 3 × 7, 3 * CODE Mod 21 is 0 whenever
        ' CODE is a multiple of 7. Example: CODE = 7 gives 21 Mod 21 = 0, so CODE_D = 0.
        If cmbTypeRéférencement.Text = "PRO Gold" Then
            CODE = Math.Abs(NumSerieDisqueDur.RecupIdHdd(Lettre))

            Dim CODE_D1 As Double = (3 * CODE) Mod 21
            Dim CODE_D2 As Double = (3 * CODE) Mod 29
            Dim CODE_D3 As Double = (3 * CODE) Mod 31
            Dim CODE_D4 As Double = (3 * CODE) Mod 37
            Dim CODE_D5 As Double = (3 * CODE) Mod 41

            Dim CODE_D As Double = CODE_D1 * CODE_D2 * CODE_D3 * CODE_D4 * CODE_D5
            Dim DB_CODE_D As String = ConvertirDécimal.conv_dec_hex(CODE_D + 31) & ConvertirDécimal.conv_dec_hex(CODE_D + 93) & ConvertirDécimal.conv_dec_hex(CODE_D + 155) & ConvertirDécimal.conv_dec_hex(CODE_D + 217) & ConvertirDécimal.conv_dec_hex(CODE_D + 341) & ConvertirDécimal.conv_dec_hex(CODE_D + 403)
            For a = 1 To Len(DB_CODE_D)
            Next
            DB_CODE_D = "WX1CV2B3NQ4SDF5GH6P4FR9E3G5" & DB_CODE_D & DB_CODE_D
            DB_CODE_D = Microsoft.VisualBasic.Right(DB_CODE_D, 25)
            ' The slices are positions 6–10, 21–25, 11–15, 1–5 and 16–20. Unlike the other two
            ' tiers, the five groups cover all 25 characters exactly once, in a shuffled order.
            CODE_PROV1 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 20), 5)
            CODE_PROV2 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 5), 5)
            CODE_PROV3 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 15), 5)
            CODE_PROV4 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 25), 5)
            CODE_PROV5 = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(DB_CODE_D, 10), 5)
            If txtCode1.Text = CODE_PROV1 And txtCode2.Text = CODE_PROV2 And txtCode3.Text = CODE_PROV3 And txtCode4.Text = CODE_PROV4 And txtCode5.Text = CODE_PROV5 Then
                My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("DrvSer", CODE.ToString)
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefTypEmp", "PRO")
                My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue("RefCodEmp", CRYPTAGE.MD55(CODE_PROV1 & CODE_PROV2 & CODE_PROV3 & CODE_PROV4 & CODE_PROV5))
                My.Computer.Registry.CurrentUser.Close()

                My.Settings.lblEMPType = CRYPTAGE.MD55("PRO")
                ' The setting was just set to the PRO hash, so only the PRO Gold case matches.
                Select Case My.Settings.lblEMPType
                    Case CRYPTAGE.MD55("PR")
                        frmPrincipal.lblVersionActuelle.Text = "Démo"
                    Case CRYPTAGE.MD55("PME")
                        frmPrincipal.lblVersionActuelle.Text = "PME Gold"
                    Case CRYPTAGE.MD55("GROUP")
                        frmPrincipal.lblVersionActuelle.Text = "GROUP Gold"
                    Case CRYPTAGE.MD55("PRO")
                        frmPrincipal.lblVersionActuelle.Text = "PRO Gold"
                End Select
                MsgBox("Congratulations, vous avez obtenu votre licence PRO-Gold d'utilisation de ObteRio.")
                Me.Close()
            Else
                MsgBox("Veuillez vérifier votre Serial Number.")
                txtCode1.Focus()
            End If
        End If
    End Sub

    '-------------------------- ComboBox -------------------------------
    Private Sub cmbTypeRéférencement_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTypeRéférencement.SelectedIndexChanged
        ' This text is for display only. btnValider_Click reads the combo text itself, so the
        ' three strings here must stay identical to the ones tested there.
        Select Case cmbTypeRéférencement.Text
            Case "PME Gold"
                txtDescriptif.Text = "La version PME Gold vous permet de traiter les déclarations trimestrielles RALRENIA d'une seule société pour un nombre illimité d'exercices."
            Case "GROUP Gold"
                txtDescriptif.Text = "La version GROUP Gold vous permet de traiter les déclarations trimestrielles RALRENIA d'un groupe de trois sociétés pour un nombre illimité d'exercices."
            Case "PRO Gold"
                txtDescriptif.Text = "La version PRO Gold vous permet de traiter les déclarations trimestrielles RALRENIA d'un nombre illimité de sociétés et pour un nombre illimité d'exercices."
        End Select
    End Sub

    '-------------------------- LinkLabel -------------------------------
    Private Sub LinkLabMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabMail.LinkClicked
        ' The link is marked visited before Process.Start, so it stays marked even if launching
        ' the default mail handler fails. Any exception from the launch is caught and reported
        ' with a message box.
        Try
            LinkLabMail.LinkVisited = True
            System.Diagnostics.Process.Start("mailto:commercial@editeur.example")
        Catch
            MsgBox("Impossible de contacter cet E-mail.")
        End Try
    End Sub

    Private Sub LinkLabSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabSite.LinkClicked
        ' Process.Start on a URL opens it with the shell's default handler. Any failure is caught
        ' and shown as a message rather than propagated.
        Try
            LinkLabSite.LinkVisited = True
            System.Diagnostics.Process.Start("http://www.editeur.example/")
        Catch
            MsgBox("Impossible d'ouvrir le lien.")
        End Try
    End Sub

    '-------------------------- Bouton droit de la sourie -------------------------------
    '-------------------------- ContextMenuStrip -------------------------------

    Private _TEXTBOX_SOURCE_CONTROL As TextBox

    'First we create these helper methods
    Private Sub SELECTIONNER_TOUT(ByVal _TEXTBOX As TextBox)
        ' These four wrappers act on whichever TextBox they are given. The menu handlers below
        ' always pass the box remembered in _TEXTBOX_SOURCE_CONTROL.
        _TEXTBOX.SelectAll()
    End Sub

    Private Sub COLLER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Paste()
    End Sub

    Private Sub COUPER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Cut()
    End Sub

    Private Sub COPIER(ByVal _TEXTBOX As TextBox)
        _TEXTBOX.Copy()
    End Sub

    'Then add an handler for each MenuItem.Click event
    Private Sub CollerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollerToolStripMenuItem.Click
        ' This acts on the last code box that had focus. The field stays Nothing until one of the
        ' five boxes has been focused.
        COLLER(Me._TEXTBOX_SOURCE_CONTROL)
    End Sub

    Private Sub SélectionnerToutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SélectionnerToutToolStripMenuItem1.Click
        SELECTIONNER_TOUT(Me._TEXTBOX_SOURCE_CONTROL)
    End Sub

    Private Sub CouperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouperToolStripMenuItem.Click
        COUPER(Me._TEXTBOX_SOURCE_CONTROL)
    End Sub

    Private Sub CopierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopierToolStripMenuItem.Click
        COPIER(Me._TEXTBOX_SOURCE_CONTROL)
    End Sub


    'Finally add a handler of this method for each TextBox
    Private Sub AnyTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode1.GotFocus, txtCode2.GotFocus, txtCode3.GotFocus, txtCode4.GotFocus, txtCode5.GotFocus
        ' Only the five code boxes are wired to this handler, so sender is always one of them.
        ' Remembering it lets the context menu act on the box the user last entered, and selecting
        ' all lets a fresh paste or typing replace the whole group.
        Me._TEXTBOX_SOURCE_CONTROL = sender
        _TEXTBOX_SOURCE_CONTROL.SelectAll()
    End Sub

    Private Sub btnCopierLicence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopierLicence.Click
        ' The label text is copied exactly as shown, "CNS" prefix included. It holds the same
        ' number that the validate step recomputes from the drive.
        Clipboard.SetText(lblNuméroLicence.Text)
    End Sub

End Class
