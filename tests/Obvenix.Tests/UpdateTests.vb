Imports System.Net
Imports System.Reflection

''' <summary>
''' Côté programme de la mise à jour : sLastVersion par le serveur de remplacement (stubs/UpdateServer)
''' joint en proxy, le téléchargement de Form_Update, Util.Dezip, et la règle du 407 de bTestConnexion.
''' Init et Util sont des modules Friend : on passe par la réflexion.
''' </summary>
Public Class UpdateTests
    Implements IDisposable

    Private Shared ReadOnly Programme As [Assembly] = GetType(Obvenix.CaveDataSet).Assembly
    Private ReadOnly sDossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "UpdateTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly ProxyAvant As IWebProxy = WebRequest.DefaultWebProxy
    Private Serveur As Process

    Public Sub New()
        IO.Directory.CreateDirectory(sDossier)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = ProxyAvant
        If Serveur IsNot Nothing Then Serveur.Kill()
        IO.Directory.Delete(sDossier, True)
    End Sub

    Private Shared Function Appeler(sModule As String, sMethode As String, ParamArray args() As Object) As Object
        Return Programme.GetType("Obvenix." & sModule).GetMethod(sMethode).Invoke(Nothing, args)
    End Function

    Private Shared Function PortLibre() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        PortLibre = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    <Fact>
    Public Sub LastVersion_LueSurLeServeurDeRemplacement()
        IO.File.WriteAllText(IO.Path.Combine(sDossier, "Obvenix-1.2.3-silent.exe.zip"), "")
        Dim sSettings As String = IO.Path.Combine(sDossier, "BacchSetting.xml")
        IO.File.WriteAllText(sSettings, "<Settings><Network><HasProxy>False</HasProxy></Network></Settings>")
        Programme.GetType("Obvenix.Init").GetField("XMLfullpath").SetValue(Nothing, sSettings)

        ' Le serveur de la solution, à côté du dossier tests/.
        Dim sRacine As String = IO.Path.GetDirectoryName(GetType(UpdateTests).Assembly.Location)
        Do Until IO.File.Exists(IO.Path.Combine(sRacine, "Obvenix.sln"))
            sRacine = IO.Path.GetDirectoryName(sRacine)
        Loop
        Dim port As Integer = PortLibre()
        Dim psi As New ProcessStartInfo(IO.Path.Combine(sRacine, "stubs", "UpdateServer", "bin", "Debug", "net48", "UpdateServer.exe"),
                                        port & " """ & sDossier & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Serveur = Process.Start(psi)
        Assert.NotNull(Serveur.StandardOutput.ReadLine()) ' écrite une fois à l'écoute

        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Assert.Equal("1.2.3", Appeler("Init", "sLastVersion"))
    End Sub

    ''' <summary>
    ''' Le téléchargement de la nouvelle version passe par TLS : le proxy reçoit un tunnel vers le port 443,
    ''' pas la requête en clair.
    ''' </summary>
    <Fact>
    Public Sub Telechargement_ParUnTunnelChiffre()
        Dim sSettings As String = IO.Path.Combine(sDossier, "BacchSetting.xml")
        IO.File.WriteAllText(sSettings, "<Settings><DBfolder>" & sDossier & "</DBfolder></Settings>")
        Programme.GetType("Obvenix.Init").GetField("XMLfullpath").SetValue(Nothing, sSettings)
        Dim port As Integer = PortLibre()
        Dim proxy As New Sockets.TcpListener(IPAddress.Loopback, port)
        proxy.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)

        Using fm As New Obvenix.Form_Update With {.Tag = "1.2.3"}
            fm.Show()
            Dim attente As Task(Of Sockets.TcpClient) = proxy.AcceptTcpClientAsync()
            Do Until attente.Wait(50)
                Application.DoEvents()
            Loop
            Using client As Sockets.TcpClient = attente.Result, lecteur As New IO.StreamReader(client.GetStream())
                Assert.StartsWith("CONNECT www.downloads.example:443 ", lecteur.ReadLine())
            End Using
        End Using
        proxy.Stop()
    End Sub

    <Fact>
    Public Sub Dezip_IgnoreLesEntreesHorsDuDossier()
        Dim sCible As String = IO.Path.Combine(sDossier, "cible")
        IO.Directory.CreateDirectory(sCible)
        Using zip As New Ionic.Zip.ZipFile
            zip.AddEntry("Obvenix-1.2.3-silent.exe", "setup")
            zip.AddEntry("../dehors.txt", "x")
            zip.AddEntry("sous/../../dehors2.txt", "x")
            zip.Save(IO.Path.Combine(sCible, "maj.zip"))
        End Using

        Dim sSetup As String = Appeler("Util", "Dezip", sCible, "maj.zip")

        Assert.Equal(IO.Path.Combine(sCible, "Obvenix-1.2.3-silent.exe"), sSetup)
        Assert.Equal("setup", IO.File.ReadAllText(sSetup))
        Assert.False(IO.File.Exists(IO.Path.Combine(sDossier, "dehors.txt")))
        Assert.False(IO.File.Exists(IO.Path.Combine(sDossier, "dehors2.txt")))
    End Sub

    <Fact>
    Public Sub TestConnexion_407_CompteCommeConnecte()
        ' Un proxy qui demande une authentification : la connexion est là, et le drapeau demande le dialogue.
        Dim port As Integer = PortLibre()
        Dim proxy As New HttpListener
        proxy.Prefixes.Add("http://*:" & port & "/")
        proxy.Start()
        proxy.BeginGetContext(Sub(ar)
                                  Dim ctx As HttpListenerContext = proxy.EndGetContext(ar)
                                  ctx.Response.StatusCode = 407
                                  ctx.Response.Close()
                              End Sub, Nothing)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)

        Dim args() As Object = {False, False}
        Assert.True(Appeler("Util", "bTestConnexion", args))
        Assert.True(args(0))
        proxy.Close()

        ' Plus personne au bout : pas de connexion, et le drapeau est remis à False.
        args = {True, False}
        Assert.False(Appeler("Util", "bTestConnexion", args))
        Assert.False(args(0))
    End Sub

End Class
