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

    ''' <summary>Runs the work on the UI thread and waits for it; its exception is thrown here.</summary>
    Public Sub Ui(ByVal travail As Action)
        SyncLock Travaux
            If FilUi Is Nothing Then
                FilUi = New Thread(AddressOf Boucle) With {.IsBackground = True}
                FilUi.SetApartmentState(ApartmentState.STA)
                FilUi.Start()
            End If
        End SyncLock
        Dim erreur As Exception = Nothing
        Using fini As New ManualResetEventSlim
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
            fini.Wait()
        End Using
        If erreur IsNot Nothing Then Throw New TargetInvocationException(erreur.Message, erreur)
    End Sub

    Private Sub Boucle()
        Dim minuterie As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler minuterie.Tick, AddressOf RepondreAuxBoites
        minuterie.Start()
        For Each travail As Action In Travaux.GetConsumingEnumerable()
            travail()
        Next
    End Sub

    Private Sub RepondreAuxBoites(ByVal sender As Object, ByVal e As EventArgs)
        For Each boite As Form In Application.OpenForms.Cast(Of Form).ToList()
            If boite.GetType().Name <> "MessageBoxForm" OrElse Not boite.Visible Then Continue For
            Messages.Add(CStr(boite.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(boite)))
            Dim boutons = CType(boite.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(boite), Button())
            Dim resultats = boutons.Where(Function(b) b IsNot Nothing).Select(Function(b) b.DialogResult).ToList()
            Dim reponse As DialogResult = If(resultats.Contains(DialogResult.Yes), DialogResult.Yes, DialogResult.OK)
            If Reponses.Count > 0 Then reponse = Reponses.Dequeue()
            boite.DialogResult = reponse
        Next
    End Sub

    ''' <summary>A copy of the empty database that ships beside the program, in a folder of its own.</summary>
    Public Function NouvelleBase() As String
        Dim dossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "ObteRio-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dossier)
        Dim chemin As String = IO.Path.Combine(dossier, "ObteRio.db")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ObteRio.db"), chemin)
        Return chemin
    End Function

    ''' <summary>Lets the UI thread run until the condition holds, for ten seconds at most.</summary>
    Public Sub Attendre(ByVal condition As Func(Of Boolean))
        Dim fin As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > fin
            Ui(Sub() Thread.Sleep(20))
        Loop
    End Sub

    ''' <summary>
    ''' A web server on this machine that serves one file, made the program's update server until
    ''' it is disposed.
    ''' </summary>
    Public Function ServeurMAJ(ByVal nom As String, ByVal contenu As String) As IDisposable
        Dim sonde As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        sonde.Start()
        Dim adresse As String = "http://127.0.0.1:" & CType(sonde.LocalEndpoint, Net.IPEndPoint).Port & "/"
        sonde.Stop()
        Dim serveur As New Net.HttpListener
        serveur.Prefixes.Add(adresse)
        serveur.Start()
        Dim octets As Byte() = Text.Encoding.UTF8.GetBytes(contenu)
        Dim fil As New Thread(Sub()
                                  Try
                                      Do
                                          Dim echange As Net.HttpListenerContext = serveur.GetContext()
                                          If echange.Request.Url.AbsolutePath = "/" & nom Then
                                              echange.Response.ContentLength64 = octets.Length
                                              echange.Response.OutputStream.Write(octets, 0, octets.Length)
                                          Else
                                              echange.Response.StatusCode = 404
                                          End If
                                          echange.Response.Close()
                                      Loop
                                  Catch ex As Exception
                                      ' The server was stopped.
                                  End Try
                              End Sub) With {.IsBackground = True}
        fil.Start()
        ' The setting is application-scoped: its property is read-only, the indexer is not.
        ObteRio.My.Settings("UrlServeurMAJ") = adresse
        Return serveur
    End Function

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
        Ui(Sub()
               With ObteRio.My.Settings
                   .Reset()
                   .lblPathMDB = Base
               End With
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
