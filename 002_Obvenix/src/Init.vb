Option Compare Text
Option Explicit On
Option Strict On
Imports System.Data.SQLite
Imports System.IO
Imports System.Globalization
Imports System.Reflection
Imports System.Net

Module Init
    ''' <summary>
    ''' Looks up every progress and error text shown at startup in the ".Lang" resources of the
    ''' splash form's assembly, so the texts follow the UI culture that InitialiseDB sets on the
    ''' thread.
    ''' </summary>
    Dim RM As New Resources.ResourceManager(Application.ProductName & ".Lang", GetType(Form_Splash).Assembly)
    ''' <summary>
    ''' Only InitialiseDB sets this connection string, so it must run before CultureInfoToDB,
    ''' ImportUserDB or the IsDBValid call in Main, which all open connections with it.
    ''' </summary>
    Public strDatabaseCon As String
    Public f As FORM_DétailCave
    Public AchatSaved As Integer
    Public ReferenceSaved As Integer
    Public frmSplash As Form_Splash
    Public frmUpdate As Form_Update
    ''' <summary>
    ''' Passed to bTestConnexion and Get_Credential, then cleared by sLastVersion after the first
    ''' credential lookup, so later lookups in the same session get False.
    ''' </summary>
    Public bProxyShowDialogCredential As Boolean
    ''' <summary>
    ''' Set only when performance logging is on; otherwise it stays Nothing, and every
    ''' WriteTickToLog call also gets bLogPerfON.
    ''' </summary>
    Public Path_Log_Perfo As String
    Public MyCurrency As String
    ''' <summary>
    ''' Settings live in a per-user application data folder named after the product; Main creates
    ''' this folder before any Xmlconfig reads or writes the file.
    ''' </summary>
    Private XMLfolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Application.ProductName
    Public XMLfullpath As String = IO.Path.Combine(XMLfolder, "BacchSetting.xml")

#Region "Const for Backup Database and settings"
    Friend Const DEFAULT_IS_PERIODIC_BACKUP As Boolean = True
    Friend Const DEFAULT_BACKUP_FREQUENCY As Integer = 1
    Friend Const DEFAULT_IS_DELETE_OLD_BACKUP As Boolean = True
    Friend Const DEFAULT_BACKUP_MAX_OLDNESS As Integer = 30
#End Region

    <STAThread()> _
    Public Sub Main()
        ' CreateDirectory does nothing when the folder already exists, so this is safe to run on
        ' every start and ensures the settings file can be written.
        IO.Directory.CreateDirectory(XMLfolder)
        Dim xcfg As New Global.SettingsManager.Xmlconfig(XMLfullpath, True)
        ' Values from the old registry key are copied into the XML before SetDefaultXmlValue runs,
        ' so migrated settings are already present when defaults are applied.
        CompatibilityOldVersions(xcfg)
        SettingsManager.SetDefaultXmlValue(xcfg)

        ' Read before the first WriteTickToLog call; when enabled, the log file is placed in the
        ' database folder taken from the same settings.
        bLogPerfON = CBool(xcfg.Settings("Maintenance")("IsLogPerfo").Value)

        If bLogPerfON = True Then
            Dim sMyDataBaseFolder As String = xcfg.Settings("DBfolder").Value
            Path_Log_Perfo = IO.Path.Combine(sMyDataBaseFolder, "log_perfo.txt")
        End If

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, False, MethodBase.GetCurrentMethod().Name)


        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        frmSplash = New Form_Splash
        Dim created As Boolean = False
        Dim mtx As Threading.Mutex
        ' The mutex named after the product allows only one instance: created is True only in the
        ' process that made it, and a second instance skips the whole startup and goes straight to
        ' Finally.
        mtx = New Threading.Mutex(True, Application.ProductName, created)
        Try
            If created Then
                ' InitialiseDB sets the UI culture and connection string first;
                ' CheckVersionAtStartAndInstall returns False only after launching an installer,
                ' and then the main form is never opened.
                If InitialiseDB(False) Then
                    If CheckVersionAtStartAndInstall() Then

                        'Importer les données utilisateurs avant la bonne version
                        frmSplash.Show()
                        ' A stored schema version that differs from VERSION_BDD, or one that
                        ' cannot be read, makes ImportUserDB move the user's rows into a fresh
                        ' copy of the bundled database.
                        If Init.IsDBValid(VERSION_BDD, strDatabaseCon) = False Then
                            ImportUserDB()

                        End If

                        'Traduire la table de couleur et de pays 
                        CultureInfoToDB()

                        'initialisation du formulaire principal
                        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, "Begin DétailCave.Designer.vb")
                        f = New FORM_DétailCave
                        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, "End DétailCave.Designer.vb")

                        ' The splash stays visible while the main form is constructed and closes
                        ' just before the message loop starts.
                        frmSplash.Close()

                        Application.Run(f)
                        ' The mutex is held for the whole session and released only after the main
                        ' form closes and Application.Run returns.
                        mtx.ReleaseMutex()
                    End If
                End If

            End If
        Finally
            ' Disposing in Finally covers every exit path, including a second instance that never
            ' owned the mutex and any exception thrown during startup.
            If Not mtx Is Nothing Then mtx.Dispose()
        End Try
    End Sub

#Region "Init Database"

    ''' <summary>
    ''' Copies the display names in t_Couleurs and t_Pays from the language column of the matching
    ''' _lang table. The column suffix comes from the UI culture: fr-FR gives "FR", so colours are
    ''' read from Couleur_FR. Only fr-FR and en-US are mapped; any other culture shows the culture
    ''' name and calls Application.Exit.
    ''' </summary>
    Private Sub CultureInfoToDB()
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Dim myCulture As String = CultureInfo.CurrentUICulture.Name
        Dim Id_lang As String = Nothing
        Select Case myCulture
            Case "fr-FR"
                Id_lang = "FR"
            Case "en-US"
                Id_lang = "EN"
            Case Else
                MessageBox.Show("Erreur MyCultureInfoName=" & myCulture, "CultureInfoToDB")
                Application.Exit()
        End Select
        Dim con As New SQLiteConnection(strDatabaseCon)
        Dim sb As New Text.StringBuilder
        con.Open()
        Try
            frmSplash.SetText(RM.GetString("LB_Progression_LanguageUpdate"))

            With sb
                .Append("UPDATE t_Couleurs ")
                .Append("SET Couleur = (select t_Couleurs_lang.Couleur_")
                .Append(Id_lang)
                .Append(" ")
                .Append("FROM t_Couleurs_lang ")
                .Append("WHERE t_Couleurs_lang.N_couleur = t_Couleurs.N_couleur) ")
                ' The EXISTS filter limits the update to rows that have a translation row; without
                ' it the correlated subquery would set untranslated names to NULL.
                .Append("WHERE EXISTS (SELECT * FROM t_Couleurs_lang WHERE t_Couleurs_lang.N_couleur = t_Couleurs.N_couleur)")
            End With
            Dim cmdCouleur As New SQLiteCommand(sb.ToString(), con)
            cmdCouleur.ExecuteNonQuery()

            sb.Clear()
            With sb
                .Append("UPDATE t_Pays ")
                .Append("SET Pays = (select t_Pays_lang.Pays_")
                .Append(Id_lang)
                .Append(" ")
                .Append("FROM t_Pays_lang ")
                .Append("WHERE t_Pays_lang.N_pays = t_Pays.N_pays) ")
                .Append("WHERE EXISTS (SELECT * FROM t_Pays_lang WHERE t_Pays_lang.N_pays = t_Pays.N_pays)")
            End With
            ' The country update uses the same pattern as the colours, with Pays_ plus the same
            ' language suffix.
            cmdCouleur = New SQLiteCommand(sb.ToString(), con)
            cmdCouleur.ExecuteNonQuery()
            cmdCouleur.Dispose()

            frmSplash.SetText(RM.GetString("LB_Progression_InitForm"))
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "CultureInfoToDB")
        Finally
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the bundled database resource to Bacch_temp.db, copies the current user rows of each
    ''' shared table into it, then overwrites BacchData.db with the temp file. APPSETTINGS and the
    ''' colour, country, format and language tables are excluded, so they come from the bundled
    ''' copy, including its stored version.
    ''' </summary>
    Public Sub ImportUserDB()
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Try

            Dim xcfg As New Global.SettingsManager.Xmlconfig(XMLfullpath, False)
            Dim prctTmp As Double = 0
            frmSplash.SetText(RM.GetString("LB_Progression_DBStructureUpdate") & " " & prctTmp & " %")
            Form_Import.SetText(RM.GetString("LB_Progression_DBStructureUpdate") & " " & prctTmp & " %")
            Dim sMyDataBaseFolder As String = xcfg.Settings("DBfolder").Value

            ' The temp file is overwritten on every call, so each import starts from an unmodified
            ' copy of the bundled database.
            IO.File.WriteAllBytes(IO.Path.Combine(sMyDataBaseFolder, "Bacch_temp.db"), My.Resources.ObvenixDataUpdate)

            Dim con As New SQLiteConnection(strDatabaseCon)                                 'DB aproduction
            Dim conTmp As New SQLiteConnection("Data source = """ & IO.Path.Combine(sMyDataBaseFolder, "Bacch_temp.db") & """")    'DB Temp
            conTmp.Open()
            con.Open()

            ' The table list comes from the bundled (new) database, and its count is used to split
            ' the progress percentage.
            Dim sql As String = "SELECT name FROM sqlite_master WHERE type ='table' AND name<>'sqlite_sequence'  AND name<>'APPSETTINGS' AND name<>'t_Couleurs_lang'  AND name<>'t_Pays_lang' AND name<>'t_Couleurs' AND name <>'t_Format' AND name <> 't_Pays' ORDER BY name"
            Dim ListTable As New List(Of String)
            Dim cmd As New SQLiteCommand(sql, conTmp)

            Dim reader As SQLiteDataReader = cmd.ExecuteReader()
            While reader.Read()
                ListTable.Add(reader.GetString(0))
            End While
            Dim DBTableCount As Integer = ListTable.Count
            reader.Close()

            For Each TableName In ListTable

                ' A table that exists only in the new schema keeps its bundled rows, and progress
                ' moves forward by that table's whole share.
                If ExistTable(TableName, con) = True Then
                    Dim sb As New Text.StringBuilder

                    'recupération des données de la versions en cours
                    sql = "SELECT * FROM " & TableName
                    Dim cmdNewDB As New SQLiteCommand(sql, con)
                    Dim adpNewDB As New SQLiteDataAdapter(cmdNewDB)
                    Dim dsNewDB As New DataSet
                    adpNewDB.Fill(dsNewDB, TableName)
                    cmdNewDB.Dispose()

                    'recupération des données de la  future version 
                    cmd = New SQLiteCommand(sql, conTmp)
                    Dim adp As New SQLiteDataAdapter(cmd)
                    Dim ds As New DataSet
                    adp.Fill(ds, TableName)

                    'Insert columns and value only for columns name existed in the new version 
                    Dim strColumnFuture As New Text.StringBuilder
                    ' Builds the column list from the columns both versions share, in the new
                    ' table's order. Example: new (a, b, c) and current (a, c, d) give " (a, c) ".
                    For Each column As DataColumn In ds.Tables(TableName).Columns
                        If dsNewDB.Tables(TableName).Columns.Contains(column.ColumnName) Then
                            strColumnFuture.Append(column.ColumnName & ", ")
                        End If
                    Next
                    strColumnFuture.Insert(0, " (")
                    ' Removes the trailing ", " left by the last column before the closing
                    ' parenthesis is added.
                    strColumnFuture.Remove(strColumnFuture.Length - 2, 2)
                    strColumnFuture.Append(") ")

                    'Construction de la requete et import des données
                    For Each row As DataRow In dsNewDB.Tables(TableName).Rows
                        ' Each row adds 100/(rows × tables), so each table's rows add up to
                        ' 100/tables. Example: with 4 tables and 50 rows, each row adds 0.5 and
                        ' the table adds 25.
                        prctTmp = prctTmp + ((1 / dsNewDB.Tables(TableName).Rows.Count) / DBTableCount) * 100
                        Dim strRowFuture As New Text.StringBuilder
                        For Each column As DataColumn In ds.Tables(TableName).Columns
                            If dsNewDB.Tables(TableName).Columns.Contains(column.ColumnName) Then
                                ' Values are written as quoted literals with single quotes
                                ' doubled, converted with the invariant culture so numbers and
                                ' dates don't depend on the user's locale. DBNull becomes NULL.
                                ' Example: l'été becomes 'l''été'.
                                strRowFuture.Append(If(IsDBNull(row(column.ColumnName)) = True, "NULL", "'" & (Replace(Convert.ToString(row(column.ColumnName), CultureInfo.InvariantCulture), "'", "''") & "'")) & ", ")
                            End If
                        Next
                        strRowFuture.Insert(0, " (")
                        strRowFuture.Remove(strRowFuture.Length - 2, 2)
                        strRowFuture.Append(") ")

                        'Concatenation des values 
                        With sb
                            .Append(" INSERT INTO ")
                            .Append(TableName)
                            .Append(strColumnFuture.ToString)
                            .Append("VALUES ")
                            .Append(strRowFuture.ToString)
                            .Append(" ;")
                            .Append(Environment.NewLine)
                        End With
                        frmSplash.SetText(RM.GetString("LB_Progression_DBStructureUpdate") & " " & CInt(prctTmp) & " %")
                        Form_Import.SetText(RM.GetString("LB_Progression_DBStructureUpdate") & " " & CInt(prctTmp) & " %")
                    Next
                    ' All INSERT statements for a table run as one command text against the temp
                    ' database, not against production.
                    cmd = New SQLiteCommand(sb.ToString(), conTmp)
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                Else
                    prctTmp = prctTmp + ((1 / DBTableCount) * 100)
                    frmSplash.SetText(RM.GetString("LB_Progression_DBStructureUpdate") & " " & CInt(prctTmp) & " %")
                    Form_Import.SetText(RM.GetString("LB_Progression_DBStructureUpdate") & " " & CInt(prctTmp) & " %")
                End If
            Next
            conTmp.Close()
            con.Close()
            ' Production is overwritten only after both connections close; any exception before
            ' this point leaves BacchData.db unchanged and only shows the message.
            IO.File.Copy((IO.Path.Combine(sMyDataBaseFolder, "Bacch_temp.db")), (IO.Path.Combine(sMyDataBaseFolder, "BacchData.db")), True)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ImportUserDB")
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the name in sqlite_master with a parameter. ExecuteScalar returns Nothing when no
    ''' row matches, CStr keeps Nothing, and the result is False.
    ''' </summary>
    Private Function ExistTable(ByVal table As String, ByVal con As SQLiteConnection) As Boolean
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Dim sql As String = "SELECT name FROM sqlite_master WHERE type ='table' AND name=@name"
        Dim cmd As New SQLiteCommand(sql, con)
        cmd.Parameters.AddWithValue("@name", table)
        Dim tmpTable As String = CStr(cmd.ExecuteScalar)
        If IsNothing(tmpTable) = False Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Applies the stored UI culture and currency, then shows Form_InitBdd when BacchData.db is
    ''' missing or IsReinit is True. Cancelling that dialog returns False, and Main stops. Any
    ''' exception shows the message and also returns False.
    ''' </summary>
    Public Function InitialiseDB(ByVal IsReinit As Boolean) As Boolean
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Try
            Dim xcfg As New Global.SettingsManager.Xmlconfig(XMLfullpath, False)
            Dim myculture As New CultureInfo(CStr(xcfg.Settings("CultureInfo").Value))
            Threading.Thread.CurrentThread.CurrentUICulture = myculture
            MyCurrency = xcfg.Settings("Display")("Currency").Value
            Dim sMyDataBaseFolder As String = xcfg.Settings("DBfolder").Value

            If Not (IO.File.Exists(IO.Path.Combine(sMyDataBaseFolder, "BacchData.db"))) Or IsReinit = True Then
                Form_InitBdd.ShowDialog()
                If Form_InitBdd.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    Return False
                End If
            End If

            ' Settings are read again after the dialog, so the connection string uses the DBfolder
            ' stored now, not the value read before the dialog ran.
            xcfg = New Global.SettingsManager.Xmlconfig(XMLfullpath, False)
            Dim BackupFolder As String = IO.Path.Combine(sMyDataBaseFolder, "Backup")
            Dim tBackupFolder As String() = {"Backup", "BackupPath"}
            sMyDataBaseFolder = SettingsManager.GetXMLSetting(XMLfullpath, BackupFolder, tBackupFolder)
            ' The path is wrapped in double quotes inside the connection string, so folders with
            ' spaces or semicolons stay one value.
            strDatabaseCon = "Data source = """ & IO.Path.Combine(xcfg.Settings("DBfolder").Value, "BacchData.db") & """"
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "InitialiseDatabase")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads VersionBdd from APPSETTINGS and compares it with the application's version. A missing
    ''' row makes ExecuteScalar return Nothing, and CInt turns it into 0, a mismatch. A missing
    ''' table or file throws, shows the error and returns False.
    ''' </summary>
    Public Function IsDBValid(ByVal AppDBVersion As Integer, ByVal sConnectionString As String) As Boolean
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Dim myDataBaseConnexion As New SQLiteConnection(sConnectionString)
        Dim myDBVersion As Integer
        Dim myDataBaseQuery As String = "SELECT VALUE FROM APPSETTINGS WHERE NAME='VersionBdd'"
        Try
            frmSplash.SetText(RM.GetString("LB_Progression_DBVersionCheck"))
            myDataBaseConnexion.Open()
            Dim cmdVersionBdd As New SQLiteCommand(myDataBaseQuery, myDataBaseConnexion)
            myDBVersion = CInt(cmdVersionBdd.ExecuteScalar)
            cmdVersionBdd.Dispose()
            myDataBaseConnexion.Close()
            If myDBVersion = AppDBVersion Then
                Return True
            Else :
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "IsDBValid")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' When periodic backup is on, copies BacchData.db to BacchData_yyyyMMdd.db in the backup
    ''' folder if there is no backup yet or the newest is old enough. When deletion is on, it then
    ''' removes backups older than the allowed number of days. Any error is shown and startup goes
    ''' on.
    ''' </summary>
    Public Sub InitialiseBackupSettings()
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Try

            Dim xcfg As New Global.SettingsManager.Xmlconfig(XMLfullpath, False)
            Dim sMyDataBaseFolder As String = xcfg.Settings("DBfolder").Value
            Dim sbackupPath As String = xcfg.Settings("Backup")("BackupPath").Value
            Dim bIsPeriodiBackup As Boolean = CBool(xcfg.Settings("Backup")("IsPeriodicBackup").Value)
            Dim iBackupFrequency As Integer = CInt(xcfg.Settings("Backup")("BackupFrequency").Value)
            Dim dLastBackupDate As Date

            IO.Directory.CreateDirectory(sbackupPath)

            If bIsPeriodiBackup = True Then
                'Backup
                Dim BackupFileName As String = "BacchData.db"
                ' Cuts 3 characters from "BacchData.db", giving "BacchData", so the search pattern
                ' is BacchData_*.db.
                Dim BackupFileNameWithoutExt As String = BackupFileName.Substring(0, BackupFileName.Length - 3)
                Dim DBFilesName() As String = IO.Directory.GetFiles(sbackupPath, BackupFileNameWithoutExt & "_*.db")
                If DBFilesName.Length > 0 Then
                    ' The names embed yyyyMMdd, so an ordinal sort is chronological and Last is
                    ' the newest backup; only the day part of its write time is compared.
                    Array.Sort(Of String)(DBFilesName)
                    dLastBackupDate = IO.File.GetLastWriteTime(DBFilesName.Last).Date
                End If

                ' When no files exist, dLastBackupDate keeps the default Date, so the day
                ' difference is very large anyway. Example: frequency 1 and last backup yesterday
                ' gives 1 ≥ 1, so a copy is made. A second run on the same day overwrites the same
                ' file name.
                If DBFilesName.Length = 0 Or DateDiff(DateInterval.Day, dLastBackupDate, Now()) >= iBackupFrequency Then
                    Dim dToDay As String = Now.Date.ToString("yyyyMMdd")
                    IO.File.Copy(IO.Path.Combine(sMyDataBaseFolder, "BacchData.db"), IO.Path.Combine(sbackupPath, (BackupFileNameWithoutExt & "_" & dToDay & ".db")), True)
                End If
            End If

            Dim bIsDeleteOldBackup As Boolean = CBool(xcfg.Settings("Backup")("IsDeleteOldBackup").Value)
            Dim iBackupMaxOldness As Integer = CInt(xcfg.Settings("Backup")("BackupMaxOldness").Value)
            If bIsDeleteOldBackup Then

                Dim BackupFileName As String = "BacchData.db"
                Dim BackupFileNameWithoutExt As String = BackupFileName.Substring(0, BackupFileName.Length - 3)

                'get file list and sorting
                Dim DBFilesName() As String
                DBFilesName = IO.Directory.GetFiles(sbackupPath, BackupFileNameWithoutExt & "_*.db")
                Array.Sort(Of String)(DBFilesName)
                ' Files are checked oldest first, and the loop stops at the first one not past the
                ' limit, since later names are newer. Example: with a limit of 30, a file written
                ' 31 days ago is deleted, and one written 30 days ago stops the loop.
                For Each DBFilesNameToDelete In DBFilesName

                    dLastBackupDate = IO.File.GetLastWriteTime(DBFilesNameToDelete).Date

                    If DateDiff(DateInterval.Day, dLastBackupDate, Now()) > iBackupMaxOldness Then
                        IO.File.Delete(DBFilesNameToDelete)
                    Else
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "InitialiseBackupSettings")
        End Try

    End Sub
#End Region

#Region "Check Update"
    ''' <summary>
    ''' True means startup goes on; False is returned only after the setup program is started.
    ''' Errors, a disabled check, no version, the same version or a Cancel in the update dialog all
    ''' return True.
    ''' </summary>
    Private Function CheckVersionAtStartAndInstall() As Boolean
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Try
            If IsAutomaticUpdateChecked() Then
                Dim xcfg As New Global.SettingsManager.Xmlconfig(XMLfullpath, False)
                Dim sMyDataBaseFolder As String = xcfg.Settings("DBfolder").Value
                Dim lastversion As String = sLastVersion()
                ' The version string is rejected if it contains characters that are invalid in
                ' file names, because it is built into the setup zip's file name.
                If lastversion IsNot Nothing AndAlso lastversion.IndexOfAny(IO.Path.GetInvalidFileNameChars()) < 0 AndAlso lastversion <> Application.ProductVersion Then

                    frmUpdate = New Form_Update
                    frmUpdate.Tag = lastversion
                    frmUpdate.ShowDialog()
                    Dim strSetupFileName = Application.ProductName & "-" & lastversion & "-silent.exe.zip"
                    If frmUpdate.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
                        Return True
                    Else
                        ' Extracts the setup from the zip in the database folder and deletes the
                        ' zip before starting the setup. Returning False keeps Main from opening
                        ' the main form while the installer runs.
                        Dim strSetup As String = Util.Dezip(sMyDataBaseFolder, strSetupFileName)
                        IO.File.Delete(IO.Path.Combine(sMyDataBaseFolder, strSetupFileName))
                        System.Diagnostics.Process.Start(strSetup)
                        Return False
                    End If
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Returns the trimmed text downloaded from the update service, or Nothing after showing a
    ''' warning when the connection test fails or the download throws. With a proxy, it uses the
    ''' system proxy with credentials from Get_Credential and stores them again when the lookup
    ''' returns NO_ERROR.
    ''' </summary>
    Public Function sLastVersion() As String
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Try
            Dim xcfg As New Global.SettingsManager.Xmlconfig(XMLfullpath, False)
            Dim bHasProxy As Boolean = CBool(xcfg.Settings("Network")("HasProxy").Value)
            Dim wcl As New WebClient
            If bTestConnexion(bProxyShowDialogCredential, bHasProxy) Then
                If bHasProxy Then
                    Dim sUsername As String = String.Empty
                    Dim sPassword As String = String.Empty
                    wcl.Proxy = WebRequest.GetSystemWebProxy
                    Dim c As CredUIReturnCodes = Get_Credential("ObvenixProxyCredential", sUsername, sPassword, True, bProxyShowDialogCredential)
                    bProxyShowDialogCredential = False
                    If c = CredUIReturnCodes.NO_ERROR Then
                        Set_Credential("ObvenixProxyCredential")
                    End If
                    wcl.Proxy.Credentials = New NetworkCredential(sUsername, sPassword, Nothing)
                End If
                Return Trim(wcl.DownloadString("http://www.wine-updates.example/download/lastversion.php"))
            Else
                MessageBox.Show(RM.GetString("sLastVersion1"), "sLastVersion", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(RM.GetString("InternetConnexionFailed"), "sLastVersion", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The flag is read from the XML file on every call, so a change saved during the session
    ''' applies at the next check.
    ''' </summary>
    Public Function IsAutomaticUpdateChecked() As Boolean
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, MethodBase.GetCurrentMethod().Name)
        Dim xcfg As New Global.SettingsManager.Xmlconfig(XMLfullpath, False)
        Return CBool(xcfg.Settings("Maintenance")("IsAutomaticUpdate").Value)
    End Function
#End Region

#Region "Compatibilité avec les anciennes versions"
    ''' <summary>
    ''' Moves the legacy HKCU\Software\&lt;product&gt; values into the XML settings, then deletes
    ''' the key and saves, so the migration runs only while that key exists. Values missing from the
    ''' key become Nothing through CStr.
    ''' </summary>
    Private Sub CompatibilityOldVersions(ByVal xcfg As Global.SettingsManager.Xmlconfig)
        Try
            Dim regk As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software").OpenSubKey(Application.ProductName, True)
            If Not (IsNothing(regk)) Then

                If Not (IsNothing(regk.GetValue("FileBdd"))) Then
                    ' An older FileBdd value held the full database path; removing "\BacchData.db"
                    ' turns it into the folder stored as DBfolder.
                    regk.SetValue("DBfolder", regk.GetValue("FileBdd").ToString.Replace("\BacchData.db", ""))
                End If

                xcfg.Settings("DBfolder").Value = CStr(regk.GetValue("DBfolder"))
                xcfg.Settings("CultureInfo").Value = CStr(regk.GetValue("CultureInfo"))
                xcfg.Settings("Display")("FullScreenDisplay").Value = CStr(regk.GetValue("FullScreenDisplay"))
                xcfg.Settings("Network")("HasProxy").Value = CStr(regk.GetValue("HasProxy"))
                xcfg.Settings("Maintenance")("IsAutomaticUpdate").Value = CStr(regk.GetValue("IsAutomaticUpdate"))
                xcfg.Settings("Maintenance")("IsLogPerfo").Value = CStr(regk.GetValue("IsLogPerfo"))
                xcfg.Settings("License")("Client").Value = CStr(regk.GetValue("Client"))
                xcfg.Settings("License")("EMail").Value = CStr(regk.GetValue("EMail"))
                xcfg.Settings("License")("Key1").Value = CStr(regk.GetValue("Key1"))
                xcfg.Settings("License")("Key2").Value = CStr(regk.GetValue("Key2"))
                xcfg.Settings("License")("Logiciel").Value = CStr(regk.GetValue("Logiciel"))
                xcfg.Settings("License")("SoftID").Value = CStr(regk.GetValue("SoftID"))

                regk.Close()
                ' The key is deleted only after all values have been copied and the handle closed;
                ' the XML is saved last, after the deletion.
                My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).DeleteSubKey(Application.ProductName)
                xcfg.Save(XMLfullpath)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "CompatibilityOldVersions")
        End Try
    End Sub
#End Region

End Module
