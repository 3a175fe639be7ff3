Imports System.Net
Imports SettingsManager
Imports System.ComponentModel

Public Class Form_Update
    ''' <summary>
    ''' Shared by Load, which attaches the progress and completion handlers and starts the download,
    ''' and by the cancel button, which stops it.
    ''' </summary>
    Dim oWebClient As New WebClient
    ''' <summary>
    ''' Kilobytes received so far, written by the progress handler and sampled by Timer1.
    ''' </summary>
    Private kbytes As Integer
    Private nbko1 As Integer
    Private vitesse As Integer
    Private Sub Form_Update_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim sAvailableVersion As String
            ' The caller must put the available version string in Tag before showing the form.
            sAvailableVersion = Me.Tag
            Label1.Text &= " " & Application.ProductName
            LB_UserVersion.Text = Application.ProductVersion
            LB_AvailableVersion.Text = sAvailableVersion

            ' J'utilise le xml de settings manager
            Dim SM As New Xmlconfig(Init.XMLfullpath, False)

            ' récupération du chemin
            Dim DBfolderpath As String = SM.Settings("DBfolder").Value

            ' For product "App" and version "2.1" this gives "App-2.1-silent.exe.zip", saved in
            ' the DBfolder path.
            Dim zipPath As String = Application.ProductName & "-" & sAvailableVersion & "-silent.exe.zip"
            AddHandler oWebClient.DownloadProgressChanged, AddressOf oWebClient_ProgressChanged
            AddHandler oWebClient.DownloadFileCompleted, AddressOf oWebClient_DownloadCompleted
            oWebClient.DownloadFileAsync(New Uri("https://www.downloads.example/download/downloadsilent.php?vers=" & sAvailableVersion), System.IO.Path.Combine(DBfolderpath, zipPath))
            Timer1.Start()
        Catch ex As Exception
            ' On any setup failure, the dialog closes with Cancel.
            oWebClient.CancelAsync()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Try

    End Sub
    Private Sub oWebClient_ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)

        Try
            Dim bytesIn As Double = Double.Parse(e.BytesReceived.ToString())
            ' Format rounds to a whole string, which is then converted to Integer, so 3072 bytes
            ' gives 3.
            kbytes = Format(bytesIn / 1024, "0")

            Dim totalBytes As Double = Double.Parse(e.TotalBytesToReceive.ToString())
            Dim Txtkbytes As Integer = Format(totalBytes / 1024, "0")

            ProgressBar1.Value = e.ProgressPercentage
            LB_Taux.Text = e.ProgressPercentage & " % de " & Txtkbytes & " Ko"
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "oWebClient_ProgressChanged")
        End Try
    End Sub
    Private Sub oWebClient_DownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        ' Setting DialogResult closes the modal form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub BT_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Annuler.Click
        oWebClient.CancelAsync()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Speed is the kilobyte difference per interval in seconds: with a 1000 ms interval, 500
        ' now and 300 before gives 200 Ko/s.
        vitesse = Format((kbytes - nbko1) / (Timer1.Interval / 1000), "0")
        nbko1 = kbytes
    End Sub
End Class
