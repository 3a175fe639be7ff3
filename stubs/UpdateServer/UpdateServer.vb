' Stand-in for the maker's web server, which can't be had here: a small working replacement for
' its update side, and a licence side that issues no key.
' Start: mono UpdateServer.exe <port> <folder>
' The program reaches it unchanged through http_proxy=http://127.0.0.1:<port> (see README): the
' requests then come in proxy form ("GET http://<host>/<path>"), which Mono's HttpListener only
' hands to a prefix with the wildcard host, so it listens on every interface of <port> and
' answers only this machine (loopback) clients.
'   /download/lastversion.php              the highest version among the <product>-<version>-silent.exe.zip files of <folder>
'   /download/downloadsilent.php?vers=<v>  that version's file (404 if there is none), over plain HTTP only:
'                                          the program asks for it over HTTPS, which this server does not serve
'   /contact/cfg-contactform-4/inc/form-validation.php   the activation-key request: always refused (403)
Module UpdateServer

    Const SUFFIXE As String = "-silent.exe.zip"

    Sub Main(ByVal args() As String)
        Dim sDossier As String = Path.GetFullPath(args(1))
        Dim ecoute As New HttpListener
        ecoute.Prefixes.Add("http://*:" & args(0) & "/")
        ecoute.Start()
        Console.WriteLine("UpdateServer: port " & args(0) & ", " & sDossier)

        Do
            Dim ctx As HttpListenerContext = ecoute.GetContext()
            Dim rep As HttpListenerResponse = ctx.Response
            Dim versions = Versions_Dossier(sDossier)
            Console.WriteLine(ctx.Request.HttpMethod & " " & ctx.Request.RawUrl)

            Select Case If(IPAddress.IsLoopback(ctx.Request.RemoteEndPoint.Address), ctx.Request.Url.AbsolutePath, "")
                Case "/download/lastversion.php"
                    If versions.Count = 0 Then
                        rep.StatusCode = 404
                    Else
                        Envoyer(rep, Text.Encoding.ASCII.GetBytes(versions.OrderBy(Function(v) v.Key).Last().Value.Item1))
                    End If
                Case "/download/downloadsilent.php"
                    Dim fichier = versions.Values.FirstOrDefault(Function(v) v.Item1 = ctx.Request.QueryString("vers"))
                    If fichier Is Nothing Then
                        rep.StatusCode = 404
                    Else
                        Envoyer(rep, File.ReadAllBytes(fichier.Item2))
                    End If
                Case "/contact/cfg-contactform-4/inc/form-validation.php"
                    ' Licence side: no key is issued here.
                    rep.StatusCode = 403
                Case Else
                    rep.StatusCode = 404
            End Select
            rep.Close()
        Loop
    End Sub

    ' Version (for sorting) -> (the version as written in the file name, the file's path)
    Private Function Versions_Dossier(ByVal sDossier As String) As Dictionary(Of Version, Tuple(Of String, String))
        Dim resultat As New Dictionary(Of Version, Tuple(Of String, String))
        For Each f As String In Directory.GetFiles(sDossier, "*" & SUFFIXE)
            Dim nom As String = Path.GetFileName(f)
            nom = nom.Substring(0, nom.Length - SUFFIXE.Length)
            Dim sVersion As String = nom.Substring(nom.LastIndexOf("-"c) + 1)
            Dim v As Version = Nothing
            If Version.TryParse(sVersion, v) Then resultat(v) = Tuple.Create(sVersion, f)
        Next
        Return resultat
    End Function

    Private Sub Envoyer(ByVal rep As HttpListenerResponse, ByVal donnees() As Byte)
        rep.ContentLength64 = donnees.Length
        Try
            rep.OutputStream.Write(donnees, 0, donnees.Length)
        Catch ex As IOException
            ' A cancelled download resets the connection; the server goes on with the next request.
            Console.WriteLine("  " & ex.Message)
        End Try
    End Sub

End Module
