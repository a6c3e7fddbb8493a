' Creates or edits one company record in the _001_SOCIETES table of the database at
' My.Settings.lblPathMDB, with FORM_CREA_MODIF ("CREA" or "MODIF") set by the caller before the
' form is shown. Load closes the other MDI children of frmPrincipal and docks this form in it. It
' then either proposes the next company code or loads the existing row into the controls.
' btnValider_Click writes the row through ConnexionBDD and stores the MD55 value of the RALRENIA
' number under HKEY_CURRENT_USER\SOFTWARE\ObteRio as DosMat1 to DosMat3. The change handlers keep
' MATRICULE_VALIDE up to date, and saving is refused while it is False; the logo goes to the
' database as JPEG bytes and is read back through StreamToImage.
Imports System.Globalization.CultureInfo
Imports System.IO
Imports System.Data.OleDb

Public Class frmAPropos
    ''' <summary>
    ''' Set by the caller before Show, to "CREA" or "MODIF". With any other value Load leaves
    ''' MATABLE unset and the fields empty, and btnValider_Click does nothing after its flag and
    ''' required-field checks.
    ''' </summary>
    Public FORM_CREA_MODIF As String
    ''' <summary>
    ''' DTS19 and DTT19 are replaced by a fresh ConnexionBDD.DTS read at each step of Load and
    ''' btnValider_Click, so they hold the last query's result rather than a lasting copy.
    ''' </summary>
    Public DTS19 As New DataSet
    Public DTS20 As New DataSet
    Public DTS21 As New DataSet
    Public DTT19 As DataTable
    Public DTT20 As DataTable
    Public DTT21 As DataTable
    ''' <summary>
    ''' Assigned only in Load, in both the CREA and MODIF branches; btnValider_Click reads the table
    ''' through it and relies on Load having run first.
    ''' </summary>
    Public MATABLE As String
    Public MONCHAMPS1 As String
    Public MONFILTRE1 As String
    Public MONCHAMPS2 As String
    Public MONFILTRE2 As String
    ''' <summary>
    ''' Written by the change handlers below and read only at the start of btnValider_Click.
    ''' </summary>
    Public MATRICULE_VALIDE As Boolean

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        ' Clearing the name first means a cancelled dialog leaves it Nothing, so the current logo
        ' is kept.
        OpenFileDialog1.FileName = Nothing
        OpenFileDialog1.ShowDialog()
        ' ImageLocation loads the file into picLogoSociété.Image, which ConvertImage later turns
        ' into the bytes that are saved.
        If OpenFileDialog1.FileName <> Nothing Then picLogoSociété.ImageLocation = OpenFileDialog1.FileName

    End Sub

    Public Sub New()
        InitializeComponent()
        ' Mono: when Load sets MdiParent while Show makes the handle, a stray window stays and its repaint after Close ends the program; the handle is made first.
        CreateHandle()
    End Sub

    Private Sub frmAPropos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when MdiParent is set during Load (.NET does not): that second run is skipped.
        If Me.MdiParent IsNot Nothing Then Exit Sub
        Dim FRM As Form

        ' The form is not yet an MDI child here, so it is not among the children closed and ends
        ' up as the only one in frmPrincipal.
        For Each FRM In frmPrincipal.MdiChildren
            FRM.Close()
        Next
        Me.MdiParent = frmPrincipal

        Me.Top = 0
        Me.Left = 0
        Me.AcceptButton = btnValider
        Me.CancelButton = btnAnnuler

        ' Validation is refused until one of the RALRENIA or fiscal-ID handlers sets this flag. In
        ' MODIF, filling the fields below fires those handlers.
        MATRICULE_VALIDE = False

        ' Proposes the next code as "D" plus two digits. Example: last row STE_ID "D02" gives
        ' Right "02", 2 + 1 = 3, and "D" & Right("003", 2) = "D03". An empty table gives "D01".
        ' The last row in table order is taken as the highest code.
        If FORM_CREA_MODIF = "CREA" Then

            btnValider.Text = "&Créer"
            MATABLE = "_001_SOCIETES"

            Dim INDICE As Integer

            INDICE = 0
            DTS19 = ConnexionBDD.DTS(My.Settings.lblPathMDB, MATABLE, )

            DTT19 = DTS19.Tables(MATABLE)
            ' INDICE is 0, so this test is true only when the table has no rows.
            If INDICE > DTT19.Rows.Count - 1 Then
                txtCodeSociété.Text = "D01"
            Else
                Dim CodeDossier As Long
                ' CDbl throws if the last two characters of the code are not numeric. Past 99 the
                ' two-digit cut wraps, e.g. 99 + 1 = 100 gives "D00".
                CodeDossier = CDbl(Strings.Right(DTT19.Rows(DTT19.Rows.Count - 1).Item("STE_ID"), 2)) + 1
                txtCodeSociété.Text = "D" & Strings.Right("00" & CodeDossier, 2)

            End If
        End If

        ' Reads only the row whose STE_ID equals the code kept in My.Settings.lblCodeDossier.
        If FORM_CREA_MODIF = "MODIF" Then

            txtCodeSociété.Text = My.Settings.lblCodeDossier

            btnValider.Text = "&Modifier"
            MATABLE = "_001_SOCIETES"

            Dim INDICE As Integer

            INDICE = 0
            DTS19 = ConnexionBDD.DTS(My.Settings.lblPathMDB, MATABLE, "STE_ID", "=", txtCodeSociété.Text)

            DTT19 = DTS19.Tables(MATABLE)
            If INDICE > DTT19.Rows.Count - 1 Then
                ' The form stays open with empty fields after this message, and saving in MODIF
                ' would then fail on Rows(0).
                MsgBox("Dossier inexistant. Veuillez vérifier votre demande.")
            Else
                Dim MaRow As DataRow

                MaRow = DTT19.Rows(0)

                ' These columns are assigned without a guard, so a DBNull value in any of them
                ' makes Load throw. The optional fiscal-ID columns below are wrapped in Try so a
                ' null simply leaves that control unchanged.
                txtCodeSociété.Text = MaRow.Item("STE_ID")
                txtRaisonSociale.Text = MaRow.Item("STE_RAISON")
                txtMatriculeRALRENIA.Text = MaRow.Item("STE_MAT_MATRICULE")
                txtClef.Text = MaRow.Item("STE_MAT_CLEF")
                txtCodeExploitation.Text = MaRow.Item("STE_CODE_EXPLOITATION")
                txtActivité.Text = MaRow.Item("STE_ACTIVITE")
                txtAdresse.Text = MaRow.Item("STE_ADRESSE")
                ' The logo column is read as a byte array, so a company row needs a stored image
                ' for this line to succeed.
                picLogoSociété.Image = StreamToImage(MaRow.Item("STE_LOGO"))

                ' These fiscal-ID parts are filled after the RALRENIA fields, so their change
                ' handlers, when they fire, run last and set MATRICULE_VALIDE from the fiscal ID
                ' alone.
                Try
                    txtMF.Text = MaRow.Item("STE_MF_IDENT")
                Catch
                End Try

                Try
                    cmbMatricule.Text = MaRow.Item("STE_MF_CLEF")
                Catch
                End Try

                Try
                    cmbCodeTVA.Text = MaRow.Item("STE_MF_TVA")
                Catch
                End Try

                Try
                    cmbCodeCatégorie.Text = MaRow.Item("STE_MF_CAT")
                Catch
                End Try

                Try
                    txtEtabSecondaire.Text = MaRow.Item("STE_MF_ETAB")
                Catch
                End Try

                Dim TYPE_DOSSIER_MODIFABLES As Integer

                ' Takes the last character of the code as a digit. Example: "D02" gives 2, so the
                ' registry value read is "DosMod2". Values above 3 skip the block; 0 reads
                ' "DosMod0" but matches no Case below.
                TYPE_DOSSIER_MODIFABLES = CInt(Strings.Right(txtCodeSociété.Text, 1))

                If TYPE_DOSSIER_MODIFABLES <= 3 Then ' Type DosMod1 non modifiable, Matricule non modifiable ; Type DosMod2
                    Dim CODE_CONTRÔLE As String
                    Dim CLEF_DU_REGISTRE As String
                    Dim NOM_SOUS_DOSSIER As String
                    NOM_SOUS_DOSSIER = "DosMod" & TYPE_DOSSIER_MODIFABLES
                    CLEF_DU_REGISTRE = "HKEY_CURRENT_USER\SOFTWARE"
                    CLEF_DU_REGISTRE = CLEF_DU_REGISTRE & "\ObteRio"

                    ' RALRENIA fields are locked only when the stored value equals the expected code
                    ' for this file type. If the value is missing, both fields stay editable.
                    CODE_CONTRÔLE = My.Computer.Registry.GetValue(CLEF_DU_REGISTRE & "\", NOM_SOUS_DOSSIER, Nothing)
                    ' Each type is compared with the MD55 value of its own fixed string, so a
                    ' stored value only locks the fields for the type it was written for.
                    Select Case TYPE_DOSSIER_MODIFABLES

                        Case 1
                            If CODE_CONTRÔLE = CRYPTAGE.MD55("N") Then
                                txtMatriculeRALRENIA.Enabled = False
                                txtClef.Enabled = False
                            End If
                        Case 2
                            If CODE_CONTRÔLE = CRYPTAGE.MD55("NN") Then
                                txtMatriculeRALRENIA.Enabled = False
                                txtClef.Enabled = False
                            End If
                        Case 3
                            If CODE_CONTRÔLE = CRYPTAGE.MD55("NNN") Then
                                txtMatriculeRALRENIA.Enabled = False
                                txtClef.Enabled = False
                            End If
                    End Select
                End If
            End If
        End If

        ' Styling and hover handlers are shared helpers from MiseenFormeBouton, applied to both
        ' buttons in both modes.
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnValider)
        MiseenFormeBouton.MSF_BUTT_DEFAULT(btnAnnuler)
        AddHandler btnValider.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnValider.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE
        AddHandler btnAnnuler.MouseMove, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_MOVE
        AddHandler btnAnnuler.MouseLeave, AddressOf MiseenFormeBouton.ALL_CONTROLS_MOUSE_LEAVE

    End Sub

    ''' <summary>
    ''' Encodes the image as JPEG into a memory stream, then copies the whole stream into an array
    ''' of exactly ms.Length bytes (upper bound Length - 1). Position is reset to 0 first because
    ''' Save leaves it at the end. The image must not be Nothing; btnValider_Click passes the logo
    ''' picture, so a logo must be loaded before saving.
    ''' </summary>
    Public Function ConvertImage(ByVal myImage As Image) As Byte()

        Dim ms As New IO.MemoryStream

        myImage.Save(ms, Imaging.ImageFormat.Jpeg)

        Dim imageBytes(CInt(ms.Length - 1)) As Byte

        ms.Position = 0
        ms.Read(imageBytes, 0, CInt(ms.Length))

        Return imageBytes

    End Function

    ''' <summary>
    ''' The memory stream is left open on purpose: an Image built with Image.FromStream needs its
    ''' stream for as long as the image is used.
    ''' </summary>
    Public Shared Function StreamToImage(ByVal buff As Byte()) As Image

        ' Convert byte[] to Image  

        Dim ms As New IO.MemoryStream(buff)

        Return Image.FromStream(ms)

    End Function

    ''' <summary>
    ''' Checks run in this order: the MATRICULE_VALIDE flag, then the required fields, then the CREA
    ''' or MODIF branch. Each branch reads the table again instead of reusing what Load loaded.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        Dim DTR19 As DataRow
        Dim INDICE As Integer
        Dim INDICE_MAX As Integer
        Dim INDICE_SORTANT As Boolean

        Dim TESTREGISTRE As String
        Dim TESTREGISTREPATH As String
        Dim TESTREGISTRESUPPL As String
        Dim DOSSIERMODIF As Integer
        Dim DOSSIERREGISTREKEY As String
        Dim DOSSIERREGISTREPATH As String
        Dim DOSSIERREGISTRESUPPL As String
        Dim CearItemMatriculeParcourue As String
        Dim NbreLicence As Integer

        ' This flag is shared by the RALRENIA checks and the fiscal-ID check. A fiscal-ID edit sets it
        ' from the fiscal ID alone, a RALRENIA edit from both.
        If MATRICULE_VALIDE = False Then
            MsgBox("Matricule fiscal erroné, veuillez le revoir.")
            Exit Sub
        End If

        ' The address, activity and fiscal-ID parts are not required here. Only the name, RALRENIA
        ' number, key and operating code must be non-empty.
        If txtRaisonSociale.Text <> "" And txtMatriculeRALRENIA.Text <> "" And txtClef.Text <> "" And txtCodeExploitation.Text <> "" Then

            If FORM_CREA_MODIF = "CREA" Then

                DTS19 = ConnexionBDD.DTS(My.Settings.lblPathMDB, MATABLE, )
                DTT19 = DTS19.Tables(MATABLE)
                INDICE_MAX = DTT19.Rows.Count
                ' Caps the scan at the first three rows, one for each of the DosMat1 to DosMat3
                ' registry values. An empty table gives -1 and skips the loop.
                INDICE = Math.Min(INDICE_MAX - 1, 2)
                Dim NOMBRE_DOS_MODIF As Integer

                INDICE_SORTANT = True
                If INDICE >= 0 Then
                    For NOMBRE_DOS_MODIF = 0 To INDICE
                        ' For the PRO edition the loop ends at once, so no registry value is read.
                        If My.Settings.lblEMPType = CRYPTAGE.MD55("PRO") Then Exit For

                        DTR19 = DTT19.Rows(NOMBRE_DOS_MODIF)
                        CearItemMatriculeParcourue = DTR19.Item("STE_MAT_MATRICULE")
                        TESTREGISTREPATH = "DosMat" & NOMBRE_DOS_MODIF + 1
                        TESTREGISTRE = "HKEY_CURRENT_USER\SOFTWARE"
                        TESTREGISTRE = TESTREGISTRE & "\ObteRio"
                        TESTREGISTRESUPPL = My.Computer.Registry.GetValue(TESTREGISTRE & "\", TESTREGISTREPATH, Nothing)

                    Next

                End If

                If INDICE_SORTANT = False Then
                    MsgBox("La sécurité de cette application a été violée. Ceci peut engendrer des dysfonctionnements dans votre environnement Windows.")
                    End
                End If

                ' The edition in lblEMPType is matched against MD55 values and sets how many
                ' companies may exist. An unmatched edition leaves NbreLicence at 0, so creation
                ' is refused. Example: GROUP with 2 rows passes 2 < 3; with 3 rows it is refused.
                Select Case My.Settings.lblEMPType
                    Case CRYPTAGE.MD55("PR")
                        NbreLicence = 1
                    Case CRYPTAGE.MD55("PME")
                        NbreLicence = 1
                    Case CRYPTAGE.MD55("GROUP")
                        NbreLicence = 3
                    Case CRYPTAGE.MD55("PRO")
                        NbreLicence = 10000
                End Select

                If INDICE_MAX < NbreLicence Then

                    ' Reloaded right before the insert so the new row and the dataset passed to
                    ' AJOUTER_ENREGISTREMENT_A_DATASET come from the same table.
                    DTS19 = ConnexionBDD.DTS(My.Settings.lblPathMDB, MATABLE, )
                    DTT19 = DTS19.Tables(MATABLE)

                    Dim MaNouvelleRangéeParcourue As DataRow
                    MaNouvelleRangéeParcourue = DTS19.Tables(MATABLE).NewRow
                    MaNouvelleRangéeParcourue.Item("STE_ID") = txtCodeSociété.Text
                    MaNouvelleRangéeParcourue.Item("STE_RAISON") = txtRaisonSociale.Text
                    MaNouvelleRangéeParcourue.Item("STE_MAT_MATRICULE") = txtMatriculeRALRENIA.Text
                    MaNouvelleRangéeParcourue.Item("STE_MAT_CLEF") = txtClef.Text
                    MaNouvelleRangéeParcourue.Item("STE_CODE_EXPLOITATION") = txtCodeExploitation.Text
                    MaNouvelleRangéeParcourue.Item("STE_ACTIVITE") = txtActivité.Text
                    MaNouvelleRangéeParcourue.Item("STE_ADRESSE") = txtAdresse.Text
                    MaNouvelleRangéeParcourue.Item("STE_LOGO") = ConvertImage(picLogoSociété.Image)
                    MaNouvelleRangéeParcourue.Item("STE_MF_IDENT") = txtMF.Text
                    MaNouvelleRangéeParcourue.Item("STE_MF_CLEF") = cmbMatricule.Text
                    MaNouvelleRangéeParcourue.Item("STE_MF_TVA") = cmbCodeTVA.Text
                    MaNouvelleRangéeParcourue.Item("STE_MF_CAT") = cmbCodeCatégorie.Text
                    MaNouvelleRangéeParcourue.Item("STE_MF_ETAB") = txtEtabSecondaire.Text

                    ' The RALRENIA number is kept before the save so its MD55 value can be written
                    ' to the registry afterwards.
                    DOSSIERREGISTRESUPPL = MaNouvelleRangéeParcourue.Item("STE_MAT_MATRICULE")
                    ConnexionBDD.AJOUTER_ENREGISTREMENT_A_DATASET(MaNouvelleRangéeParcourue, DTS19, DTT19, My.Settings.lblPathMDB, MATABLE)

                    ' The slot comes from the row count read before the insert: 0 rows gives
                    ' DosMat1, 1 gives DosMat2 and 2 gives DosMat3. With 3 or more existing rows
                    ' no registry value is written.
                    Select Case INDICE_MAX

                        Case 0
                            DOSSIERREGISTREKEY = "DosMat1"
                            ' SOFTWARE and ObteRio are created first because OpenSubKey returns
                            ' Nothing for a missing key. SetValue on that would then throw.
                            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(DOSSIERREGISTREKEY, CRYPTAGE.MD55(DOSSIERREGISTRESUPPL))
                            My.Computer.Registry.CurrentUser.Close()

                        Case 1
                            DOSSIERREGISTREKEY = "DosMat2"
                            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(DOSSIERREGISTREKEY, CRYPTAGE.MD55(DOSSIERREGISTRESUPPL))
                            My.Computer.Registry.CurrentUser.Close()

                        Case 2
                            DOSSIERREGISTREKEY = "DosMat3"
                            My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                            My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(DOSSIERREGISTREKEY, CRYPTAGE.MD55(DOSSIERREGISTRESUPPL))
                            My.Computer.Registry.CurrentUser.Close()

                    End Select

                    MsgBox("Votre dossier a été créé avec succès.")
                    Me.Close()
                Else
                    MsgBox("La version que vous avez ne vous permet plus de créer de dossiers." & vbNewLine & "Vous pouvez commander une version plus puissante de ObteRio.")
                    ' The form closes without saving when the edition's company count is reached.
                    Me.Close()
                End If
            End If

            If FORM_CREA_MODIF = "MODIF" Then

                DTS19 = ConnexionBDD.DTS(My.Settings.lblPathMDB, MATABLE, )
                DTT19 = DTS19.Tables(MATABLE)
                INDICE_MAX = DTT19.Rows.Count
                INDICE = Math.Min(INDICE_MAX - 1, 2)
                Dim NOMBRE_DOS_MODIF As Integer

                INDICE_SORTANT = True
                If INDICE >= 0 Then
                    For NOMBRE_DOS_MODIF = 0 To INDICE
                        If My.Settings.lblEMPType = CRYPTAGE.MD55("PRO") Then Exit For

                        DTR19 = DTT19.Rows(NOMBRE_DOS_MODIF)
                        CearItemMatriculeParcourue = DTR19.Item("STE_MAT_MATRICULE")
                        TESTREGISTREPATH = "DosMat" & NOMBRE_DOS_MODIF + 1
                        TESTREGISTRE = "HKEY_CURRENT_USER\SOFTWARE"
                        TESTREGISTRE = TESTREGISTRE & "\ObteRio"
                        TESTREGISTRESUPPL = My.Computer.Registry.GetValue(TESTREGISTRE & "\", TESTREGISTREPATH, Nothing)

                    Next

                End If

                If INDICE_SORTANT = False Then
                    MsgBox("La sécurité de cette application a été violée. Ceci peut engendrer des dysfonctionnements dans votre environnement Windows.")
                    End
                End If

                ' Reads the row for the code again. Rows(0) below throws if that code no longer
                ' exists in the table.
                DTS19 = ConnexionBDD.DTS(My.Settings.lblPathMDB, MATABLE, "STE_ID", "=", txtCodeSociété.Text)
                DTT19 = DTS19.Tables(MATABLE)

                Dim MaRow As DataRow

                MaRow = DTS19.Tables(MATABLE).Rows(0)

                MaRow.Item("STE_ID") = txtCodeSociété.Text
                MaRow.Item("STE_RAISON") = txtRaisonSociale.Text
                MaRow.Item("STE_MAT_MATRICULE") = txtMatriculeRALRENIA.Text
                MaRow.Item("STE_MAT_CLEF") = txtClef.Text
                MaRow.Item("STE_CODE_EXPLOITATION") = txtCodeExploitation.Text
                MaRow.Item("STE_ACTIVITE") = txtActivité.Text
                MaRow.Item("STE_ADRESSE") = txtAdresse.Text
                MaRow.Item("STE_LOGO") = ConvertImage(picLogoSociété.Image)
                MaRow.Item("STE_MF_IDENT") = txtMF.Text
                MaRow.Item("STE_MF_CLEF") = cmbMatricule.Text
                MaRow.Item("STE_MF_TVA") = cmbCodeTVA.Text
                MaRow.Item("STE_MF_CAT") = cmbCodeCatégorie.Text
                MaRow.Item("STE_MF_ETAB") = txtEtabSecondaire.Text

                ConnexionBDD.MODIFIER_ENREGISTREMENT_A_DATASET(MaRow, DTS19, DTT19, My.Settings.lblPathMDB, MATABLE)

                ' Here the slot comes from the code's own number, e.g. "D02" gives 2 - 1 = 1, so
                ' DosMat2. Creation picks it from the row count, so both agree only while codes
                ' D01 to D03 were created in row order. Codes from D04 up write nothing.
                Select Case CInt(CDbl(Strings.Right(txtCodeSociété.Text, 2)) - 1)

                    Case 0
                        DOSSIERREGISTREKEY = "DosMat1"
                        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(DOSSIERREGISTREKEY, CRYPTAGE.MD55(MaRow.Item("STE_MAT_MATRICULE")))
                        My.Computer.Registry.CurrentUser.Close()

                    Case 1
                        DOSSIERREGISTREKEY = "DosMat2"
                        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(DOSSIERREGISTREKEY, CRYPTAGE.MD55(MaRow.Item("STE_MAT_MATRICULE")))
                        My.Computer.Registry.CurrentUser.Close()

                    Case 2
                        DOSSIERREGISTREKEY = "DosMat3"
                        My.Computer.Registry.CurrentUser.CreateSubKey("SOFTWARE")
                        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).CreateSubKey("ObteRio")
                        My.Computer.Registry.CurrentUser.OpenSubKey("SOFTWARE", True).OpenSubKey("ObteRio", True).SetValue(DOSSIERREGISTREKEY, CRYPTAGE.MD55(MaRow.Item("STE_MAT_MATRICULE")))
                        My.Computer.Registry.CurrentUser.Close()

                End Select

                MsgBox("Votre dossier a été modifié avec succès.")
                Me.Close()
            End If
        Else
            MsgBox("Veuillez remplir tous les champs nécessaires.")
        End If
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub


    Private Sub txtRaisonSoaciale_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRaisonSociale.KeyPress
        ' Keystrokes are filtered by the shared alphanumeric input helper; the same filter is used
        ' for the address and activity fields.
        ContrôleDeSaisieAlphanumériqueASCII.SAISIE_ALPHANUM(sender, e, txtRaisonSociale)

    End Sub

    Private Sub txtMatriculeRALRENIA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMatriculeRALRENIA.KeyPress
        ' Keystrokes are filtered by Controle_saisie_CDBL.SAISIE_DOUBLE, as for the key and
        ' fiscal-ID fields.
        Controle_saisie_CDBL.SAISIE_DOUBLE(sender, e, txtMatriculeRALRENIA)

    End Sub

    ''' <summary>
    ''' Any edit of the RALRENIA number or key re-evaluates MATRICULE_VALIDE: True only when the
    ''' RALRENIA number parses and the fiscal ID is valid too.
    ''' </summary>
    Private Sub txtMatriculeRALRENIA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMatriculeRALRENIA.TextChanged

        Dim TxtVal As String
        ' Left-pads the number to 8 and the key to 2 characters. Example: "1234" and "5" give
        ' "00001234" & "05" = "0000123405". Longer input keeps only its last 8 or 2 characters,
        ' and empty fields give all zeros, which still parse. Emptiness is therefore caught only
        ' by the required-field check in btnValider_Click.
        TxtVal = Strings.Right("00000000" & txtMatriculeRALRENIA.Text, 8) & Strings.Right("00" & txtClef.Text, 2)
        Dim Test As Double = 0
        ' The non-short-circuit And means the fiscal-ID test runs even when the parse fails.
        ' Unlike the fiscal-ID handlers, this one does not update the error and success pictures.
        If Double.TryParse(TxtVal, Test) And TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE("1", txtMF.Text & cmbMatricule.Text & cmbCodeTVA.Text & cmbCodeCatégorie.Text & txtEtabSecondaire.Text) Then
            MATRICULE_VALIDE = True
        Else
            MATRICULE_VALIDE = False
        End If
    End Sub

    Private Sub txtClef_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClef.KeyPress
        Controle_saisie_CDBL.SAISIE_DOUBLE(sender, e, txtClef)

    End Sub

    ''' <summary>
    ''' The same evaluation as txtMatriculeRALRENIA_TextChanged, so both parts of the RALRENIA number update
    ''' the flag.
    ''' </summary>
    Private Sub txtClef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClef.TextChanged
        Dim TxtVal As String
        TxtVal = Strings.Right("00000000" & txtMatriculeRALRENIA.Text, 8) & Strings.Right("00" & txtClef.Text, 2)
        Dim Test As Double = 0
        ' The padding and test are the same as in txtMatriculeRALRENIA_TextChanged; see the
        ' example there.
        If Double.TryParse(TxtVal, Test) And TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE("1", txtMF.Text & cmbMatricule.Text & cmbCodeTVA.Text & cmbCodeCatégorie.Text & txtEtabSecondaire.Text) Then
            MATRICULE_VALIDE = True
        Else
            MATRICULE_VALIDE = False
        End If
    End Sub

    Private Sub txtMF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMF.KeyPress
        Controle_saisie_CDBL.SAISIE_DOUBLE(sender, e, txtMF)

    End Sub


    Private Sub txtMF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMF.TextChanged
        ' The fiscal ID is checked as the concatenation of its five parts in this order, so a
        ' RALRENIA result set earlier is overwritten here. The two pictures then show the result:
        ' the error icon when invalid, the success icon otherwise.
        MATRICULE_VALIDE = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE("1", txtMF.Text & cmbMatricule.Text & cmbCodeTVA.Text & cmbCodeCatégorie.Text & txtEtabSecondaire.Text)
        picBénéficiaireError.Visible = Not (MATRICULE_VALIDE)
        picBénéficiairesGood.Visible = MATRICULE_VALIDE

    End Sub

    ''' <summary>
    ''' A single handler serves both the VAT-code and category combo boxes, since either one changes
    ''' the concatenated fiscal ID.
    ''' </summary>
    Private Sub cmbCodeTVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCodeTVA.SelectedIndexChanged, cmbCodeCatégorie.SelectedIndexChanged
        MATRICULE_VALIDE = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE("1", txtMF.Text & cmbMatricule.Text & cmbCodeTVA.Text & cmbCodeCatégorie.Text & txtEtabSecondaire.Text)
        picBénéficiaireError.Visible = Not (MATRICULE_VALIDE)
        picBénéficiairesGood.Visible = MATRICULE_VALIDE
    End Sub

    Private Sub cmbMatricule_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMatricule.SelectedIndexChanged
        ' Uses the same check and picture update as txtMF_TextChanged, triggered by a change of
        ' selected key.
        MATRICULE_VALIDE = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE("1", txtMF.Text & cmbMatricule.Text & cmbCodeTVA.Text & cmbCodeCatégorie.Text & txtEtabSecondaire.Text)
        picBénéficiaireError.Visible = Not (MATRICULE_VALIDE)
        picBénéficiairesGood.Visible = MATRICULE_VALIDE

    End Sub

    Private Sub txtEtabSecondaire_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEtabSecondaire.TextChanged
        ' Uses the same check and picture update as txtMF_TextChanged, because the
        ' secondary-establishment number is the last part of the fiscal ID.
        MATRICULE_VALIDE = TestMatriculeFiscal.TEST_STRUCTURE_MF_COMPLETE("1", txtMF.Text & cmbMatricule.Text & cmbCodeTVA.Text & cmbCodeCatégorie.Text & txtEtabSecondaire.Text)
        picBénéficiaireError.Visible = Not (MATRICULE_VALIDE)
        picBénéficiairesGood.Visible = MATRICULE_VALIDE

    End Sub

    Private Sub txtAdresse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdresse.KeyPress
        ContrôleDeSaisieAlphanumériqueASCII.SAISIE_ALPHANUM(sender, e, txtAdresse)

    End Sub

    Private Sub txtActivité_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtActivité.KeyPress
        ContrôleDeSaisieAlphanumériqueASCII.SAISIE_ALPHANUM(sender, e, txtActivité)

    End Sub

#Region "Gestion du menu contextuel Textes"
    ''' <summary>
    ''' Set only by AnyTextBox_GotFocus and used by the four context-menu handlers. It stays Nothing
    ''' until one of the listed text boxes has had focus, and txtCodeSociété is not among them.
    ''' </summary>
    Private _TEXTBOX_SOURCE_CONTROL As TextBox ' Objet réceptionant l'action à traiter (Copier, Coller, ... etc
    Private Sub SELECTIONNER_TOUT(ByVal _TEXTBOX As TextBox)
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

    Private Sub CollerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CollerToolStripMenuItem.Click
        ' Each menu handler acts on the text box that last had focus, not on the control the menu
        ' was opened from.
        COLLER(_TEXTBOX_SOURCE_CONTROL)
    End Sub

    Private Sub SélectionnerToutToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SélectionnerToutToolStripMenuItem1.Click
        SELECTIONNER_TOUT(_TEXTBOX_SOURCE_CONTROL)
    End Sub

    Private Sub CouperToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CouperToolStripMenuItem.Click
        COUPER(_TEXTBOX_SOURCE_CONTROL)
    End Sub

    Private Sub CopierToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopierToolStripMenuItem.Click
        COPIER(_TEXTBOX_SOURCE_CONTROL)
    End Sub

    ''' <summary>
    ''' Records the focused box for the context menu and selects its text, so typing replaces the
    ''' whole value.
    ''' </summary>
    Private Sub AnyTextBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles _
        txtCodeExploitation.GotFocus, txtMatriculeRALRENIA.GotFocus, txtClef.GotFocus, txtMF.GotFocus, txtEtabSecondaire.GotFocus, _
        txtRaisonSociale.GotFocus, txtAdresse.GotFocus, txtActivité.GotFocus

        ' Sélectionne tout automatiquement
        _TEXTBOX_SOURCE_CONTROL = CType(sender, TextBox)
        _TEXTBOX_SOURCE_CONTROL.SelectAll()
    End Sub
#End Region

End Class
