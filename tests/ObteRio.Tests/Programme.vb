Imports System.Threading
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' window work on one UI thread, as the program does, answers its message boxes
''' and gives each test a database and settings of its own.
''' </summary>
Public Module Programme
    Private ReadOnly Travaux As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private FilUi As Thread
    ''' <summary>The texts of the message boxes shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The answers to the next message boxes; Yes, else OK, when empty.</summary>
    Public ReadOnly Reponses As New Queue(Of DialogResult)
    ''' <summary>The path that the next file dialog takes; it is cancelled when this is Nothing.</summary>
    Public FichierChoisi As String

    ''' <summary>Runs the work on the UI thread and waits for it; its exception is thrown here.</summary>
    Public Sub Ui(ByVal travail As Action)
        SyncLock Travaux
            If FilUi Is Nothing Then
                FilUi = New Thread(AddressOf Boucle) With {.IsBackground = True}
                FilUi.SetApartmentState(ApartmentState.STA)
                FilUi.Start()
                ' The UI thread ends before the process does: Mono can fail to abort it at exit.
                AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                                  Travaux.CompleteAdding()
                                                                  FilUi.Join(5000)
                                                              End Sub
            End If
        End SyncLock
        Dim erreur As Exception = Nothing
        Dim fini As New ManualResetEventSlim
        Travaux.Add(Sub()
                        Try
                            travail()
                            Application.DoEvents()
                        Catch ex As Exception
                            erreur = ex
                        Finally
                            fini.Set()
                        End Try
                    End Sub)
        If Not fini.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The UI thread is still busy, e.g. with a dialog nobody answers.")
        If erreur IsNot Nothing Then Throw New TargetInvocationException(erreur.Message, erreur)
    End Sub

    Private Sub Boucle()
        ' The tests run in the runner's own domain (Mono can hang unloading a test domain), where the
        ' runner is the entry assembly: My.Application.Info describes the program, as when it runs.
        GetType(ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(ObteRio.My.MyProject.Application, New ApplicationServices.AssemblyInfo(GetType(ObteRio.frmPrincipal).Assembly))
        Dim minuterie As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler minuterie.Tick, AddressOf RepondreAuxBoites
        minuterie.Start()
        For Each travail As Action In Travaux.GetConsumingEnumerable()
            travail()
        Next
    End Sub

    Private Sub RepondreAuxBoites(ByVal sender As Object, ByVal e As EventArgs)
        For Each boite As Form In Application.OpenForms.Cast(Of Form).ToList()
            If boite.GetType().Name = "DialogForm" AndAlso boite.Visible Then RepondreAuFichier(boite)
            If boite.GetType().Name <> "MessageBoxForm" OrElse Not boite.Visible Then Continue For
            Messages.Add(CStr(boite.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(boite)))
            Dim boutons = CType(boite.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(boite), MessageBoxButtons)
            Dim reponse As DialogResult = If(boutons = MessageBoxButtons.YesNo Or boutons = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
            If Reponses.Count > 0 Then reponse = Reponses.Dequeue()
            boite.DialogResult = reponse
        Next
    End Sub

    ''' <summary>Mono's file dialog (a CommonDialog's DialogForm): FichierChoisi typed in and accepted, else Cancel.</summary>
    Private Sub RepondreAuFichier(ByVal boite As Form)
        Dim dialogue As Object = boite.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(boite)
        Dim champ = Function(nom As String) GetType(FileDialog).GetField(nom, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogue)
        If FichierChoisi Is Nothing Then
            boite.DialogResult = DialogResult.Cancel
            Return
        End If
        CType(champ("fileNameComboBox"), ComboBox).Text = FichierChoisi
        FichierChoisi = Nothing
        CType(champ("openSaveButton"), Button).PerformClick()
    End Sub

    ''' <summary>A copy of the empty database that ships beside the program, in a folder of its own.</summary>
    Public Function NouvelleBase() As String
        Dim dossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "ObteRio-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dossier)
        Dim chemin As String = IO.Path.Combine(dossier, "ObteRio.db")
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Programme).Assembly.Location), "ObteRio.db"), chemin)
        Return chemin
    End Function

    ''' <summary>Runs SQL on a database file, with its values as parameters @0, @1, ...</summary>
    Public Sub Sql(ByVal chemin As String, ByVal texte As String, ByVal ParamArray valeurs() As Object)
        Using connexion As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & chemin), commande As New Mono.Data.Sqlite.SqliteCommand(texte, connexion)
            connexion.Open()
            For i As Integer = 0 To valeurs.Length - 1
                commande.Parameters.AddWithValue("@" & i, valeurs(i))
            Next
            commande.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Lets the UI thread run until the condition holds, for ten seconds at most.</summary>
    Public Sub Attendre(ByVal condition As Func(Of Boolean))
        Dim fin As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > fin
            Ui(Sub() Thread.Sleep(20))
        Loop
    End Sub

    ''' <summary>Calls a control's protected On... method, as the user's action raises it.</summary>
    Public Sub Declencher(ByVal cible As Object, ByVal methode As String, ByVal args As EventArgs)
        cible.GetType().GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(cible, {args})
    End Sub
End Module

''' <summary>
''' Base of the tests that drive the program's windows: settings back to a new install's, a fresh
''' database, and every window closed at the end.
''' </summary>
Public MustInherit Class TestFenetres
    Implements IDisposable

    Protected ReadOnly Base As String

    Protected Sub New()
        Base = NouvelleBase()
        Messages.Clear()
        Reponses.Clear()
        FichierChoisi = Nothing
        Ui(Sub()
               ObteRio.My.Settings.Reset()
               ' The start takes the database recorded in the registry; the update server is a
               ' closed port of this machine unless a test serves it.
               ObteRio.Clefs_Registres.ENREGISTRER_PATH_REGISTRE(Base)
               ObteRio.My.Settings("UrlServeurMAJ") = "http://127.0.0.1:1/"
           End Sub)
    End Sub

    '''<summary>Dossier D01 "SOCIETE UN" with the given exercises.</summary>
    Protected Sub UnDossier(ByVal ParamArray exercices() As String)
        Sql(Base, "INSERT INTO _001_SOCIETES (STE_ID, STE_RAISON, STE_MAT_MATRICULE) VALUES (@0, @1, @2)", "D01", "SOCIETE UN", "1234567")
        For Each exercice As String In exercices
            Sql(Base, "INSERT INTO _002_EXERCICES (EXE_DOSSIER, EXE_EXERCICE) VALUES (@0, @1)", "D01", exercice)
        Next
    End Sub

    '''<summary>The start, Fichier > Ouvrir, then, the chooser shown, a double-click on its first row.</summary>
    Protected Sub Ouvrir()
        Ui(Sub()
               Principal.Show()
               Principal.mnuFiOuvrir.PerformClick()
           End Sub)
        Ui(Sub()
               Principal.dtgvBénéficiaires.CurrentCell = Principal.dtgvBénéficiaires(0, 0)
               Declencher(Principal.dtgvBénéficiaires, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
           End Sub)
    End Sub

    Protected ReadOnly Property Principal As ObteRio.frmPrincipal
        Get
            Return ObteRio.My.MyProject.Forms.frmPrincipal
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui(Sub()
               For Each fenetre As Form In Application.OpenForms.Cast(Of Form).ToList()
                   fenetre.Dispose()
               Next
           End Sub)
    End Sub
End Class

''' <summary>A web server on this machine that serves the given files until it is disposed.</summary>
Public Class ServeurLocal
    Implements IDisposable
    Private ReadOnly Ecoute As New Net.HttpListener
    Public ReadOnly Adresse As String

    Public Sub New(ByVal fichiers As Dictionary(Of String, Byte()))
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Adresse = "http://127.0.0.1:" & CType(libre.LocalEndpoint, Net.IPEndPoint).Port & "/"
        libre.Stop()
        Ecoute.Prefixes.Add(Adresse)
        Ecoute.Start()
        Dim fil As New Thread(Sub()
                                  While Ecoute.IsListening
                                      Try
                                          Dim requete = Ecoute.GetContext()
                                          Dim nom = Uri.UnescapeDataString(requete.Request.Url.AbsolutePath.TrimStart("/"c))
                                          If fichiers.ContainsKey(nom) Then
                                              requete.Response.OutputStream.Write(fichiers(nom), 0, fichiers(nom).Length)
                                          Else
                                              requete.Response.StatusCode = 404
                                          End If
                                          requete.Response.Close()
                                      Catch ex As Exception
                                      End Try
                                  End While
                              End Sub) With {.IsBackground = True}
        fil.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ecoute.Close()
    End Sub
End Class
