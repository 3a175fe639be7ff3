' Shared helpers for a WinForms application: SQLite maintenance and loading, chart series sorting,
' error dialogs, opening links, extracting zip archives, a tab-separated timing log, and Windows
' CredUI prompts for proxy credentials. Option Compare Text makes every string comparison in the
' module case-insensitive, including the series-name test after sorting. The credential section is
' layered: bTestConnexion calls Get_Credential, which builds the flags and calls
' Prompt_ForCredentials, which wraps the native prompt. Set_Credential then confirms a successful
' prompt. The timing log keeps its running state in the file: WriteTickToLog reads back the last
' row through ReadPreviousTime before it appends a new row.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports Ionic
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SQLite
Imports System.Reflection
Imports System.Text
Imports System.Runtime.InteropServices
Imports Ionic.Zip
Imports System.Net

Module Util


    ''' <summary>
    ''' Sort direction for SortSeriesOnXValue: ASC puts smaller Y values first, DESC puts larger
    ''' ones first.
    ''' </summary>
    Public Enum SortStyle
        ASC
        DESC
    End Enum

    Public Enum SavedResult
        OK = 1
        Abort = 2
    End Enum

#Region "Structure regroupement"

    Public Structure CritèreRegoupement
        Public Property Critère As String
        Public Property Champ As String
    End Structure

    Public Structure LabelTitreGraphique
        Public Property Onglet As String
        Public Property Regroupement As String
        Public Property Ordonnée As String
    End Structure

#End Region

    ''' <summary>
    ''' Resource base name is the product name plus ".Lang", looked up in the assembly that defines
    ''' Form_Splash. It supplies the texts for the error and credential dialogs.
    ''' </summary>
    Private RM As New Resources.ResourceManager(String.Concat(Application.ProductName,
                                                 ".Lang"),
                                                 GetType(Form_Splash).Assembly)

    ''' <summary>
    ''' The tick and the running total read back from the last row of the timing log. A cumul of -1
    ''' marks a log with no rows yet.
    ''' </summary>
    Private Structure LastTime
        Dim tick As Integer
        Dim cumul As Integer
    End Structure

    ''' <summary>
    ''' Global switch that callers pass into WriteTickToLog; while it is False, no timing row is
    ''' written.
    ''' </summary>
    Public bLogPerfON As Boolean

#Region "TestValidité"



    Public Function IsValidPath(ByVal chemin As String) As Boolean

        ' Logs a timing row only while bLogPerfON is set, appending to the existing log.
        WriteTickToLog(Util.bLogPerfON, Init.Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)

        ' True only when the path has a non-empty directory part. For example, "C:\dir\file.txt"
        ' gives "C:\dir" and returns True, while a bare "file.txt" gives "" and returns False.
        Return Not String.IsNullOrEmpty(System.IO.Path.GetDirectoryName(chemin))

    End Function
#End Region

#Region "Autres fct f"

    ''' <summary>
    ''' Renvoie le replacement value si la valeur null
    ''' </summary>
    ''' <param name="mastring">valeur à tester</param>
    ''' <param name="replacementvalueifNull">obj</param>
    ''' <returns>obj</returns>
    Public Function Coalesce(ByVal mastring As Object, _
                             ByVal replacementvalueifNull As Object) As Object

        ' Both database nulls and Nothing count as missing. For example, a DataRow field holding
        ' DBNull returns the replacement value.
        If (IsNothing(mastring) _
            Or IsDBNull(mastring)) Then

            Return replacementvalueifNull
        Else
            Return mastring
        End If

    End Function

#End Region


    Public Sub CompacteTable(ByVal table As String,
                              ByVal CompteurName As String)

        ' Table and column names cannot be bound as parameters, so they are concatenated into the
        ' text; only the sequence row name is bound. Setting seq to the current maximum makes the
        ' next AUTOINCREMENT id follow the highest existing one: ids 1..10 with seq 20 becomes seq
        ' 10, so the next row gets 11.
        Dim sSQL As String = "UPDATE  sqlite_sequence SET   seq  =  (SELECT max( " _
                              & CompteurName _
                              & ") FROM " _
                              & table _
                              & ") WHERE name = @name"

        Dim laConnexion As SQLiteConnection = New _
                            SQLiteConnection(Init.strDatabaseCon)


        Try
            laConnexion.Open()
            Dim command As SQLiteCommand = New SQLiteCommand(sSQL,
                                                            laConnexion)
            command.Parameters.AddWithValue("@name", table)
            command.ExecuteNonQuery()
            command.Dispose()

        Catch ex As Exception

            ' Failures are reported in a message box rather than raised, so callers continue
            ' either way. The Finally block still closes the connection.
            MessageBox.Show(ex.ToString, "CompacteTable")

        Finally
            laConnexion.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Insert une valeur dans le dataset lié au bindingsource
    ''' </summary>
    ''' <param name="valeur">valeur a inserter</param>
    ''' <param name="colonnename">Nom de la colonne à remplir</param>
    ''' <param name="bs">bindingsource lié</param>
    Public Sub InsertValueInBindingSource(ByVal valeur As String,
                                          ByVal colonnename As String,
                                          ByVal bs As BindingSource)

        ' Expects the BindingSource's DataSource to be a DataSet and its DataMember to name a
        ' table in it.
        Dim ds As DataSet = bs.DataSource
        Dim dtControl As DataTable = ds.Tables(bs.DataMember)

        Dim row As DataRow = dtControl.NewRow()
        row.Item(colonnename) = valeur

        ' Inserting at index 0 makes the new value the first item shown by bound controls; the
        ' row's other columns keep their defaults.
        dtControl.Rows.InsertAt(row, 0)

        ' Marks the row Unchanged, so a later GetChanges or adapter Update does not treat it as a
        ' new row to save.
        row.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Tri des colonnes d'un graphique
    ''' </summary>
    Public Sub SortSeriesOnXValue(ByVal ch As DataVisualization.Charting.Chart,
                                 ByVal ptIndex As Integer,
                                 ByVal sens As Util.SortStyle)


        Dim doublefalse As Boolean
        Dim NomSerieTrie As String
        Dim NomSeriePasTrie As String
        Dim Permuted As Boolean
        ' Temporary series that holds one series' values while two adjacent series trade places.
        Dim SortSerie As DataVisualization.Charting.Series = New DataVisualization.Charting.Series

        SortSerie.Name = "serietampon"

        Dim series As DataVisualization.Charting.SeriesCollection = ch.Series

        ' Upper bound one below the last index, so the last series never takes part in the
        ' comparisons or swaps.
        Dim NbSeries As Integer = series.Count - 1

        ' Bubble sort over whole series, ordered by the Y value of their point at ptIndex.
        For i = 0 To NbSeries - 1
            Permuted = True
            For j = 1 To NbSeries - 1


                Select Case sens
                    Case SortStyle.ASC
                        ' For example, with ASC, Y values 5 in series A (j-1) and 3 in series B
                        ' (j) give True, so A and B are swapped.
                        doublefalse = series(j - 1).Points(ptIndex).YValues(0) > series(j).Points(ptIndex).YValues(0)
                    Case SortStyle.DESC
                        doublefalse = series(j - 1).Points(ptIndex).YValues(0) < series(j).Points(ptIndex).YValues(0)
                End Select


                Select Case doublefalse
                    Case True

                        ' The swap moves point values rather than Series objects: first A's values
                        ' go to the buffer, then B's values go into A's slot.
                        ch.DataManipulator.CopySeriesValues(series(j - 1).Name,
                                           SortSerie.Name)

                        NomSerieTrie = series(j).Name
                        NomSeriePasTrie = series(j - 1).Name

                        series(j - 1).Points.Clear()

                        ch.DataManipulator.CopySeriesValues(series(j).Name,
                                                            series(j - 1).Name)

                        ' Names must stay unique in the collection, so slot j is renamed to
                        ' "tampon" before slot j-1 takes B's name. Slot j then receives the
                        ' buffered values and A's old name.
                        series(j).Name = "tampon"
                        series(j - 1).Name = NomSerieTrie
                        series(j).Points.Clear()

                        ch.DataManipulator.CopySeriesValues(SortSerie.Name,
                                                            series(j).Name)

                        series(j).Name = NomSeriePasTrie

                        Permuted = False
                End Select
            Next
            ' A pass without any swap means the order is final; setting i to NbSeries ends the
            ' outer loop early.
            Select Case Permuted
                Case True
                    i = NbSeries
            End Select
        Next

        ch.Series.Remove(SortSerie)
        ' The buffer series exists only if a swap happened; otherwise the last series is Total.
        If series(series.Count - 1).Name = SortSerie.Name Then ch.Series.Remove(series(series.Count - 1))

    End Sub

    ''' <summary>
    ''' Adds the first Y value of every point, so an empty series gives 0. No return type is
    ''' declared, so the Double comes back as Object.
    ''' </summary>
    Public Function SumYValues(ByVal serie As DataVisualization.Charting.Series)

        Dim sum As Double

        Dim dp As DataVisualization.Charting.DataPoint

        For Each dp In serie.Points

            sum += dp.YValues(0)

        Next

        SumYValues = sum

    End Function

    Public Sub AfficherMsgErreur(ByRef Erreur As ErrObject,
                                 Optional sTitreFct As String = "",
                                 Optional sInfo As String = "",
                                 Optional sDetailMsgErr As String = "")

        ' Restores the normal cursor so a wait cursor does not stay visible behind the dialog.
        If Not Windows.Forms.Cursor.Current.Equals(System.Windows.Forms.Cursors.Default) Then

            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

        End If

        Dim sMsg As String = ""

        If (sTitreFct <> "") Then
            sMsg = "Fonction : " + sTitreFct
        End If

        If Not (sInfo = "") Then
            sMsg = sMsg & ChrW(13) & ChrW(10) & sInfo
        End If

        ' The number and description are added only for a positive error number. For example,
        ' function "Load" with error 5 gives "Fonction : Load", then "Err n°5 :", then the
        ' description, each on its own line.
        If Erreur.Number > 0 Then

            sMsg = sMsg & ChrW(13) & ChrW(10) & _
                    "Err n°" & Erreur.Number.ToString & " :"

            sMsg = sMsg & ChrW(13) & ChrW(10) & Erreur.Description

        End If

        If sDetailMsgErr <> "" Then

            sMsg = sMsg & ChrW(13) & ChrW(10) & sDetailMsgErr

        End If

        MsgBox(sMsg, MsgBoxStyle.Critical, RM.GetString("MSGBOXLicenseError_title"))


    End Sub

    ''' <summary>
    ''' The ByRef flag both asks for the proxy dialog and reports back: the code clears it after
    ''' prompting and sets it when the server answers 407.
    ''' </summary>
    Public Function bTestConnexion(ByRef bProxyShowDialogCredential As Boolean, ByVal HasProxy As Boolean) As Boolean
        Dim wc As New WebClient
        Try
            If HasProxy Then
                Dim proxyUserName As String = String.Empty
                Dim proxyPassword As String = String.Empty
                wc.Proxy = System.Net.WebRequest.GetSystemWebProxy
                ' Reads the credential saved under this name, showing the dialog when the flag is
                ' set. The save checkbox is offered.
                Dim result As Util.CredUIReturnCodes = Get_Credential("ObvenixProxyCredential",
                                                           proxyUserName,
                                                           proxyPassword,
                                                           True,
                                                           bProxyShowDialogCredential)
                bProxyShowDialogCredential = False

                ' CredUI was asked to expect confirmation, so the entered credentials are stored
                ' only once Set_Credential confirms them.
                If result = CredUIReturnCodes.NO_ERROR Then
                    Set_Credential("ObvenixProxyCredential")
                End If

                wc.Proxy.Credentials = New System.Net.NetworkCredential(proxyUserName, proxyPassword, Nothing)

            End If
            ' Any successful download counts as a working connection; the content is discarded.
            wc.DownloadString("http://www.update-server.example/download/lastversion.php")
            Return True
        Catch ex As Exception
            ' A 407 reply means the proxy needs authentication. The result is True with the flag
            ' set, so a caller can retry and show the credential dialog.
            If ex.Message.Contains("407") Then
                bProxyShowDialogCredential = True
                Return True
            Else
                bProxyShowDialogCredential = False
                Return False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Ouvre une adresse avec le programme par défaut. Sous Unix, Mono ne sait pas ouvrir une URL
    ''' par Process.Start : l'ouvreur du bureau (xdg-open) est lancé directement.
    ''' </summary>
    Public Sub OuvrirLien(ByVal sUrl As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", sUrl)
        Else
            Process.Start(sUrl)
        End If
    End Sub

    Public Function Dezip(ByVal sTargetDir As String,
                          ByVal sZipFile As String) As String

        Dim sFile As String = Nothing

        ' The archive is read from the target directory itself, and its entries are extracted into
        ' that same directory.
        Using zip1 As ZipFile = ZipFile.Read(System.IO.Path.Combine(sTargetDir,
                                                             sZipFile))

            Dim e As ZipEntry

            For Each e In zip1
                ' Entries whose path would resolve outside the target directory are skipped rather
                ' than extracted.
                If Not IsEntryInsideFolder(sTargetDir, e.FileName) Then Continue For
                e.Extract(sTargetDir, ExtractExistingFileAction.OverwriteSilently)
                ' Only the last extracted entry's name is kept, so the returned path points to
                ' that entry.
                sFile = e.FileName
            Next

        End Using

        Return System.IO.Path.Combine(sTargetDir,
                                       sFile)

    End Function

    Private Function IsEntryInsideFolder(ByVal sBaseDir As String,
                                         ByVal sEntryName As String) As Boolean

        ' An empty base means the current directory. The trailing separator stops "C:\data" from
        ' matching a sibling such as "C:\data2\x".
        Dim sBase As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(sBaseDir), ".", sBaseDir))
        If Not sBase.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
            sBase &= System.IO.Path.DirectorySeparatorChar
        End If

        ' Zip names use forward slashes. GetFullPath resolves ".." segments, so base "C:\t\" with
        ' entry "../a.txt" becomes "C:\a.txt", fails the prefix test and is rejected.
        Dim sFull As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(sBase,
                                   sEntryName.Replace("/"c, System.IO.Path.DirectorySeparatorChar)))

        Return sFull.StartsWith(sBase, StringComparison.OrdinalIgnoreCase)

    End Function

    Public Sub Fill_DataTable(ByVal ds As DataSet,
                                 ByVal sql As String,
                                 ByVal datatableName As String)

        ' Emptying the table first means the fill replaces its rows instead of merging with the
        ' old ones.
        ds.Tables(datatableName).Clear()

        Dim laConnexion As SQLiteConnection = New _
                            SQLiteConnection(Init.strDatabaseCon)

        laConnexion.Open()
        ' The sql argument is not SQL text but a setting name; the query itself is stored in
        ' APPSETTINGS and is read here.
        Dim command As SQLiteCommand = New SQLiteCommand("SELECT VALUE FROM APPSETTINGS WHERE NAME=@name",
                                                         laConnexion)
        command.Parameters.AddWithValue("@name", sql)

        Try
            Dim querysql As String = command.ExecuteScalar

            command = New SQLiteCommand(querysql,
                                        laConnexion)

            Dim adapter As SQLiteDataAdapter = New SQLiteDataAdapter(command)

            ' Loads the stored query's result into the named DataTable of the DataSet.
            adapter.Fill(ds, datatableName)

            command.Dispose()
            laConnexion.Close()

        Catch ex As Exception

            MessageBox.Show(ex.ToString, "Fill_DataTable")

        End Try

    End Sub

    ''' <summary>
    ''' Returns the plain text of an RTF string. The return type is undeclared, so it is Object.
    ''' </summary>
    Public Function Rtf2str(ByVal rtf As String)

        Dim rtb As New RichTextBox
        Try
            rtb.Rtf = rtf
        Catch ex As Exception
            ' Input the control rejects as RTF is kept as plain text. Either way, the Finally
            ' block returns the control's Text.
            rtb.Text = rtf
        Finally
            Rtf2str = rtb.Text
        End Try
    End Function


    Private Function ReadPreviousTime(ByVal path As String) As LastTime

        Using MyReader As New TextFieldParser(path)

            Dim currentRow As String()

            MyReader.TextFieldType = FieldType.Delimited
            MyReader.SetDelimiters(vbTab)

            ' A LineNumber of -1 here means the file has no data, and the -1 cumul tells the
            ' writer to start with a header.
            If MyReader.LineNumber = -1 Then
                ReadPreviousTime.cumul = -1
            Else
                currentRow = Nothing
                ' Only the last row matters, so every earlier row is read and discarded.
                Do While Not MyReader.EndOfData
                    currentRow = MyReader.ReadFields()

                Loop

                ' Columns follow the log layout: 0 is the tick, 1 the duration, 2 the running
                ' total.
                ReadPreviousTime.tick = CType(currentRow(0), Integer)
                ReadPreviousTime.cumul = CType(currentRow(2), Integer)
            End If

        End Using

    End Function


    Public Sub WriteTickToLog(ByVal LogPerfoON As Boolean,
                              ByVal path As String,
                              ByVal bAppendFile As Boolean,
                              ByVal ProcName As String)

        If LogPerfoON = False Then Exit Sub
        Dim SW As IO.StreamWriter
        Dim cumR As LastTime
        Dim CurrTime As Integer
        Dim Diff As Integer
        Dim Accum As Integer

        ' Without append mode, the log is truncated or created empty, so the next row starts a new
        ' header.
        If Not bAppendFile Then
            'Fichier debug n'existe pas, on le crée
            SW = IO.File.CreateText(path)
            SW.Close()
        End If

        Try

            SW = IO.File.AppendText(path)

            ' The previous row is read back from the file that the append writer already has open.
            cumR = ReadPreviousTime(path)

            CurrTime = Environment.TickCount

            If cumR.cumul = -1 Then
                'fichier vide
                SW.WriteLine("Date : " & My.Computer.Clock.LocalTime.ToString)
                SW.WriteLine(Application.ProductName & " " & Application.ProductVersion)
                SW.WriteLine("Date début" & ControlChars.Tab &
                             "Durée" & ControlChars.Tab &
                             "Cumul" & ControlChars.Tab &
                             "Proc/fonction")

                ' Ticks are zero-padded to ten digits. The first row records zero duration and
                ' zero cumulative time.
                SW.WriteLine(CurrTime.ToString("D10") & ControlChars.Tab & 0 &
                             ControlChars.Tab & 0 & ControlChars.Tab &
                             ProcName)
            Else
                ' Elapsed time since the previous row, added to the running total. For example, a
                ' previous tick of 120000 with cumul 300 and a current tick of 120450 write 450
                ' and 750.
                Diff = CurrTime - cumR.tick
                Accum = Diff + cumR.cumul
                SW.WriteLine(CurrTime.ToString("D10") & ControlChars.Tab & Diff &
                             ControlChars.Tab & Accum & ControlChars.Tab &
                             ProcName)
            End If
            SW.Close()

        Catch ex As Exception


        End Try

    End Sub

#Region "Credentials"

    ''' <summary>
    ''' Win32 result codes returned by the CredUI functions; NO_ERROR means the user accepted the
    ''' dialog.
    ''' </summary>
    Public Enum CredUIReturnCodes
        NO_ERROR = 0
        ERROR_CANCELLED = 1223
        ERROR_NO_SUCH_LOGON_SESSION = 1312
        ERROR_NOT_FOUND = 1168
        ERROR_INVALID_ACCOUNT_NAME = 1315
        ERROR_INSUFFICIENT_BUFFER = 122
        ERROR_INVALID_PARAMETER = 87
        ERROR_INVALID_FLAGS = 1004
    End Enum

    ''' <summary>
    ''' Bit flags combined with Or and passed to CredUIPromptForCredentials.
    ''' </summary>
    <Flags()>
    Public Enum CREDUI_FLAGS
        INCORRECT_PASSWORD = 1
        DO_NOT_PERSIST = 2
        REQUEST_ADMINISTRATOR = 4
        EXCLUDE_CERTIFICATES = 8
        REQUIRE_CERTIFICATE = 16
        SHOW_SAVE_CHECK_BOX = 64
        ALWAYS_SHOW_UI = 128
        REQUIRE_SMARTCARD = 256
        PASSWORD_ONLY_OK = 512
        VALIDATE_USERNAME = 1024
        COMPLETE_USERNAME = 2048
        PERSIST = 4096
        SERVER_CREDENTIAL = 16384
        EXPECT_CONFIRMATION = 131072
        GENERIC_CREDENTIALS = 262144
        USERNAME_TARGET_CREDENTIALS = 524288
        KEEP_USERNAME = 1048576
    End Enum

    ''' <summary>
    ''' Managed layout of the native dialog info structure; cbSize must be set before the call.
    ''' </summary>
    Public Structure CREDUI_INFO
        Public cbSize As Integer
        Public hwndParent As IntPtr
        Public pszMessageText As String
        Public pszCaptionText As String
        Public hbmBanner As IntPtr
    End Structure

    ''' <summary>
    ''' No entry point is named and CharSet is Ansi, so the ANSI export is bound and strings are
    ''' marshalled as ANSI.
    ''' </summary>
    <DllImport("credui.dll",
               CharSet:=CharSet.Ansi,
               SetLastError:=False)>
    Private Function CredUIPromptForCredentials(ByRef creditUR As CREDUI_INFO,
                                                ByVal targetName As String,
                                                ByVal reserved1 As IntPtr,
                                                ByVal iError As Integer,
                                                ByVal userName As StringBuilder,
                                                ByVal maxUserName As Integer,
                                                ByVal password As StringBuilder,
                                                ByVal maxPassword As Integer,
                                                <MarshalAs(UnmanagedType.Bool)> ByRef pfSave As Boolean,
                                                ByVal flags As CREDUI_FLAGS) As CredUIReturnCodes

    End Function

    ''' <summary>
    ''' Bound explicitly to the Unicode export. The target name must match the name used when
    ''' prompting.
    ''' </summary>
    <DllImport("credui.dll",
              EntryPoint:="CredUIConfirmCredentialsW",
              CharSet:=CharSet.Unicode,
              SetLastError:=False)>
    Private Function CredUIConfirmCredentials(ByVal targetName As String,
                                             <MarshalAs(UnmanagedType.Bool)> ByVal confirm As Boolean) As CredUIReturnCodes

    End Function


    ''' <summary>
    ''' Capacity of the StringBuilder buffers, also passed to the native call as their maximum
    ''' lengths.
    ''' </summary>
    Private Const MAX_USER_NAME As Integer = 100
    Private Const MAX_PASSWORD As Integer = 100
    Private Const MAX_DOMAIN As Integer = 100

    Public Function Prompt_ForCredentials(ByRef creditUI As CREDUI_INFO,
                                          ByVal stTargetName As String,
                                          ByVal iNetError As Integer,
                                          ByRef stUserName As String,
                                          ByRef stPassword As String,
                                          ByRef bSave As Boolean,
                                          ByVal oFlags As CREDUI_FLAGS) As CredUIReturnCodes
        Dim uiReturn As CredUIReturnCodes
        Dim UserName As StringBuilder
        Dim Password As StringBuilder

        ' The native dialog writes the user name and password into these buffers.
        UserName = New StringBuilder(MAX_USER_NAME)
        Password = New StringBuilder(MAX_PASSWORD)

        creditUI.cbSize = CType(Marshal.SizeOf(creditUI), Integer)

        uiReturn = CredUIPromptForCredentials(creditUI,
                                              stTargetName,
                                              IntPtr.Zero,
                                              iNetError,
                                              UserName,
                                              MAX_USER_NAME,
                                              Password,
                                              MAX_PASSWORD,
                                              bSave,
                                              oFlags)

        ' The buffers are copied out whatever code the dialog returned, so a cancelled prompt can
        ' still yield strings.
        stUserName = UserName.ToString
        stPassword = Password.ToString

        Return uiReturn
    End Function

    Public Function Get_Credential(ByVal stNameCredential As String,
                                   ByRef stUserName As String,
                                   ByRef stPassword As String,
                                   ByVal bSavePwd As Boolean,
                                   ByVal bDisplayDialog As Boolean) As CredUIReturnCodes

        Dim uiCredUI As New CREDUI_INFO
        Dim retval As CredUIReturnCodes
        Dim flag As CREDUI_FLAGS


        uiCredUI.pszCaptionText = RM.GetString("Setup_ConnectionProxyCredentialTitle")
        uiCredUI.pszMessageText = RM.GetString("Setup_ConnectionProxyCredentialLabel")

        ' ALWAYS_SHOW_UI forces the dialog. Without it, the prompt can return a saved credential
        ' without showing anything.
        If bDisplayDialog Then
            flag = CREDUI_FLAGS.SHOW_SAVE_CHECK_BOX Or
                CREDUI_FLAGS.ALWAYS_SHOW_UI Or
                CREDUI_FLAGS.EXPECT_CONFIRMATION Or
                CREDUI_FLAGS.GENERIC_CREDENTIALS
        Else
            flag = CREDUI_FLAGS.SHOW_SAVE_CHECK_BOX Or
                CREDUI_FLAGS.EXPECT_CONFIRMATION Or
                CREDUI_FLAGS.GENERIC_CREDENTIALS
        End If


        ' bSavePwd only sets the initial checkbox state; it is passed ByVal here, so the user's
        ' choice does not reach the caller.
        retval = Prompt_ForCredentials(uiCredUI,
                                            stNameCredential,
                                            0,
                                            stUserName,
                                            stPassword,
                                            bSavePwd,
                                            flag)

        Return retval

    End Function

    Public Function Set_Credential(ByVal stNameCredential As String) As CredUIReturnCodes
        ' Confirming with True tells CredUI that the credentials under this name worked, so it
        ' completes saving them.
        Return CredUIConfirmCredentials(stNameCredential,
                                        True)

    End Function

#End Region

End Module
