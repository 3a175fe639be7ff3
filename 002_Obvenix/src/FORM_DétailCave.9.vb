Option Compare Text
Imports SettingsManager
Imports System.Data.SQLite
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO

Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds a GROUP BY list and a WHERE condition as two strings, filled together by
    ''' ConcaténerCritèresSQL from the same criteria array.
    ''' </summary>
    Public Structure ClauseSQL
        Dim ClauseGROUPBY As String
        Dim ClauseWHERE As String
    End Structure
    ''' <summary>
    ''' Draws the tasting chart as stacked columns, with one series per category and one point per
    ''' year or month between the two dates, plus a Total series. paramètres(0) is both the grouping
    ''' column and the case key, paramètres(1) is the SQL aggregate whose result becomes each
    ''' point's Y value, and paramètres(2) and (3) are the start and end dates, converted from text
    ''' with VB date rules.
    ''' </summary>
    Private Sub Binding_Chart_Degust(ByVal paramètres As String())
        Dim mviewliste As DataView = Nothing
        Dim jointureconsom As String = Nothing

        Dim RegroupementCurrentItem = CType(CB_Regroupement.SelectedItem, String)
        Dim xField As String = Nothing
        Dim DateDeb As Date = paramètres(2)
        Dim DateFin As Date = paramètres(3)
        Dim listeDates As New List(Of DateTime)

        Dim strformatin As String = Nothing
        Dim strformatout As String = Nothing

        Select Case CB_Colonnes.SelectedItem

            ' With no column choice selected, the chart falls back to one point per year.
            Case Nothing, RM.GetString("CB_ColonnesAnnées")
                xField = "strftime('%Y',DateDegust)"
                strformatin = "yyyy"
                strformatout = "yyyy"
                ' Builds one entry per calendar year from DateDeb's year to DateFin's year
                ' inclusive. Only the year is read later, through the "yyyy" format.
                For month As Integer = 0 To DateFin.Year - DateDeb.Year
                    listeDates.Add(DateDeb.AddYears(month))
                Next

            Case RM.GetString("CB_ColonnesMois")
                xField = "strftime('%Y-%m',DateDegust)"
                strformatin = "yyyy-MM"
                strformatout = "MMM-yyyy"

                Dim Diff As Integer

                ' Reduces to (year difference × 12) + DateFin.Month − DateDeb.Month. Example: a
                ' start in month 11 and an end in month 2 of the next year gives 12 + 2 − 10 − 1 =
                ' 3, so the loop adds months 11, 12, 1 and 2.
                Diff = (DateFin.Year - DateDeb.Year) * 12 + (12 - DateDeb.Month + 1) - (12 - DateFin.Month) - 1

                ' AddMonths can move the day back to the end of a shorter month, but only year and
                ' month are formatted, so the key stays right.
                For month As Integer = 0 To Diff
                    listeDates.Add(DateDeb.AddMonths(month))
                Next
        End Select


        'Remove Series
        For i As Integer = 0 To Chart_Degust.Series.Count - 1
            ' Removing index 0 Count times empties the collection. Removing index i would skip
            ' series, because the remaining items shift down after each removal.
            Chart_Degust.Series.RemoveAt(0)
        Next

        'Remove Strip lines
        Chart_Degust.ChartAreas(0).AxisY.StripLines.Clear()

        ' Picks the list of categories that become series, and the join that brings the grouping
        ' column into the query. Millesime is already a column of t_References, so it needs no
        ' join, and its list is read straight from the database.
        Select Case paramètres(0)
            Case "Couleur"
                mviewliste = CaveDataSet.dt_Couleurs.DefaultView
                jointureconsom = " INNER JOIN t_Couleurs ON t_References.N_Couleur = t_Couleurs.N_Couleur "

            Case "Appellation"
                mviewliste = CaveDataSet.dt_Appellations.DefaultView
                jointureconsom = " LEFT JOIN t_Appellations ON t_References.N_appellation = t_Appellations.N_appellation"

            Case "Region"
                mviewliste = CaveDataSet.dt_Regions.DefaultView
                jointureconsom = " LEFT JOIN t_Regions ON t_References.N_region = t_Regions.N_region "

            Case "Pays"
                mviewliste = CaveDataSet.dt_Pays.DefaultView
                jointureconsom = " INNER JOIN t_Vins ON t_Vins.N_vin = t_References.N_vin " &
                    " INNER JOIN t_Pays ON t_Vins.N_pays = t_Pays.N_pays "

            Case "Millesime"
                Dim connection As New SQLiteConnection(Init.strDatabaseCon)
                ' NULL vintages get a "(sans … millésime)" label. For that series to find its
                ' rows, this label must equal the one the main query builds from the selected
                ' grouping item.
                Dim sql = "SELECT COALESCE(Millesime,'" & "(" & RM.GetString("strSans") & " " & RM.GetString("strMillésime") & ")" & "') AS Millesime " &
                        "FROM t_References " &
                        "GROUP BY Millesime"

                connection.Open()
                Dim Command As New SQLiteCommand(sql, connection)
                Dim adapter As New SQLiteDataAdapter(Command)
                Dim mDataSet = New DataSet
                adapter.Fill(mDataSet, "ListeMillesime")
                mviewliste = New DataView(mDataSet.Tables("ListeMillesime"))
                connection.Close()
        End Select

        Dim champ As String = Nothing
        ' For the value measure, the average price per reference comes from a query text stored in
        ' the settings table under r_PrixMoyen. That text is joined as a subquery on N_ref. The
        ' first matching settings row is read, and its second column holds the query.
        If paramètres(1) = "sum(QteConsom*PrixMoyen)" Then
            Dim vDT_APPSETTINGS = New DataView(CaveDataSet.dt_APPSETTINGS)
            vDT_APPSETTINGS.RowFilter = "NAME ='r_PrixMoyen'"
            Dim AQuery As String = vDT_APPSETTINGS.Item(0).Item(1).ToString
            champ = " INNER JOIN (" & AQuery & ") r_PrixMoyen ON t_References.N_ref = r_PrixMoyen.N_ref "
        End If

        ' The grouping is read as text: the column's type follows the first row, so a vintage
        ' year there would make the "(sans ...)" label of a later row fail to load.
        Dim Query As String = "SELECT " & xField & " AS champdate, " & "COALESCE(CAST(" & paramètres(0) & " AS TEXT), " _
            & "'(" & RM.GetString("strSans") & " " & RegroupementCurrentItem.ToLower & ")')" _
            & " AS " & paramètres(0) & ", " _
            & paramètres(1) & " FROM t_References " _
            & " INNER JOIN t_VinsConsom " _
            & " ON t_References.N_ref = t_VinsConsom.N_ref " _
            & jointureconsom & champ _
            & " WHERE strftime('%Y-%m-%d',DateDegust) <= strftime('%Y-%m-%d', '" & Strings.Format(DateFin, "yyyy-MM-dd") & "')" _
            & " AND strftime('%Y-%m-%d',DateDegust) >= strftime('%Y-%m-%d', '" & Strings.Format(DateDeb, "yyyy-MM-dd") & "')" _
            & " GROUP BY " & xField & ", " & paramètres(0) _
            & " ORDER BY " & xField


        ' This connection lives for the whole chart build and is closed in Finally, whether the
        ' build succeeds or fails.
        Dim ConDonnee As New SQLiteConnection(Init.strDatabaseCon)

        Try
            ConDonnee.Open()
            Dim Command As New SQLiteCommand(Query, ConDonnee)
            Dim Adapter As New SQLiteDataAdapter(Command)
            'et on remplit le DataTable grâce à l'adaptateur
            Dim mDataSet = New DataSet
            Adapter.Fill(mDataSet, "Chart_Degust")

            Dim mDataTable As DataTable = mDataSet.Tables("Chart_Degust")

            ' GROUP BY yields one row per category and period, so this key lets Rows.Find fetch
            ' that single aggregate. The period text produced by strftime ('%Y' or '%Y-%m')
            ' matches listeDates formatted with strformatin.
            mDataTable.PrimaryKey = {mDataTable.Columns(paramètres(0)), mDataTable.Columns("champdate")}

            ' Sorting the category list sets the order in which series are added, and so the
            ' stacking and legend order.
            mviewliste.Sort = paramètres(0)

            For Each DataRowView As DataRowView In mviewliste

                Dim DRVAttrib = DataRowView(paramètres(0)).ToString

                ' A category row labelled with the strVide text is renamed to the same "(sans …)"
                ' label the query gives NULL groups, so its data can be found.
                If DRVAttrib = RM.GetString("strVide") Then
                    DRVAttrib = "(" & RM.GetString("strSans") & " " & RegroupementCurrentItem.ToLower & ")"
                End If

                Dim ListeVide As Integer = 0

                ' Entries labelled with the strToutes or strTous resource get no series.
                If DRVAttrib <> RM.GetString("strToutes") And DRVAttrib <> RM.GetString("strTous") Then
                    Chart_Degust.Series.Add(DRVAttrib)
                    For i As Integer = 0 To listeDates.Count - 1
                        ' The key values must follow the PrimaryKey order: category label first,
                        ' then period text. Item(2) is the aggregate, the third column of the
                        ' query.
                        Dim tmpRow = mDataTable.Rows.Find(New Object() {DRVAttrib, listeDates(i).ToString(strformatin)})
                        If IsNothing(tmpRow) Then
                            ListeVide = ListeVide + 1
                            ' Missing periods still get a zero point. Every series therefore holds
                            ' exactly listeDates.Count points in the same order, which the Total
                            ' loop relies on when it indexes Points(i).
                            Chart_Degust.Series.Item(DRVAttrib).Points.AddXY(listeDates(i).ToString(strformatout), 0)
                        Else
                            Chart_Degust.Series.Item(DRVAttrib).Points.AddXY(listeDates(i).ToString(strformatout), tmpRow.Item(2))
                        End If
                    Next

                    ' Only missing rows are counted, so a series is dropped when it has no row in
                    ' any period. A stored value of 0 still counts as data and keeps the series.
                    If ListeVide = listeDates.Count Then
                        Chart_Degust.Series.Remove(Chart_Degust.Series.Item(DRVAttrib))
                    Else
                        With Chart_Degust.Series.Item(DRVAttrib)
                            .ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn
                            ' Sharing one StackedGroupName puts every category in a single stack
                            ' per period.
                            .CustomProperties = "StackedGroupName=Group1"
                        End With
                    End If
                End If


            Next
            ' Total is added after all category series, and the name check below keeps it out of
            ' its own sum.
            Chart_Degust.Series.Add("Total")

            For i As Integer = 0 To listeDates.Count - 1
                Dim somme As Double = 0
                For Each CurSeries As Series In Chart_Degust.Series
                    If CurSeries.Name <> "Total" Then
                        ' Example: if two categories have 3 and 5 in period i, Total gets 8.
                        somme = somme + CurSeries.Points(i).YValues(0)
                    End If
                Next
                Chart_Degust.Series.Item("Total").Points.AddXY(listeDates(i).ToString(strformatout), somme)
            Next

            With Chart_Degust.Series.Item("Total")
                ' A Point chart with marker size 0 shows only the value label, so the total
                ' appears above each stack without an extra shape.
                .ChartType = DataVisualization.Charting.SeriesChartType.Point
                .IsValueShownAsLabel = True
                .IsVisibleInLegend = False
                .LabelBackColor = Color.White
                If CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles") Then
                    .LabelFormat = "0"
                Else
                    ' The braces wrap a chart format pattern. It shows a grouped integer followed
                    ' by the configured currency.
                    .LabelFormat = "{# ##0 " & Init.MyCurrency & "}"
                End If
                .MarkerSize = 0

            End With

            ' This is the arithmetic mean of Total's Y values over all periods, including the zero
            ' periods.
            Dim valeurmediane As Double = Chart_Degust.DataManipulator.Statistics.Mean("Total")

            Dim LS As New StripLine
            With LS
                .BorderColor = Color.FromArgb(120, Color.Red)
                .BorderWidth = 1
                .BorderDashStyle = ChartDashStyle.Dash
                .ForeColor = Color.FromArgb(120, Color.Red)
                .IntervalOffset = valeurmediane
                ' With width 0 and the default interval, the strip is drawn once as a dashed
                ' horizontal line at the mean, not as a band.
                .StripWidth = 0
                .Text = RM.GetString("strMoyenne") & " = " & CInt(valeurmediane)
            End With

            Chart_Degust.ChartAreas(0).AxisY.StripLines.Add(LS)

            ' CInt rounds to the nearest integer, and exact halves go to the even number.
            TSSL_Min.Text = "Min : " & CInt(Chart_Degust.Series("Total").Points.Select(Function(p) p.YValues(0)).Min)
            TSSL_Max.Text = "Max : " & CInt(Chart_Degust.Series("Total").Points.Select(Function(p) p.YValues(0)).Max)
            TSSL_Total.Text = "Total : " & CInt(Chart_Degust.Series("Total").Points.Select(Function(p) p.YValues(0)).Sum)
            TSSL_Mean.Text = RM.GetString("strMoyenne") & " : " & CInt(valeurmediane)

        Catch ex As Exception
            ' Errors whose stack trace mentions Mean are dropped without a message. Any other
            ' error shows its full text.
            If Not ex.StackTrace.Contains("Mean") Then MessageBox.Show(ex.ToString, "Binding_Chart_Degust")
        Finally
            ConDonnee.Close()
        End Try
    End Sub


    Private Sub TSI_ReinitDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_ReinitDB.Click

        ' Nothing happens unless InitialiseDB reports success. If the fresh database then fails
        ' the version check, the user's data is imported while Form_Import is shown.
        If InitialiseDB(True) Then
            If Not IsDBValid(VERSION_BDD, strDatabaseCon) Then
                Form_Import.Show()
                ImportUserDB()
                Form_Import.Close()
            End If
            MessageBox.Show(RM.GetString("TSI_ReinitDB_Click1"), RM.GetString("TSI_ReinitDB_Click2"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Detaching the FormClosing handler first means this close skips that handler's code.
            RemoveHandler FormClosing, AddressOf FORM_DétailCave_FormClosing
            Me.Close()
        End If

    End Sub

    Private Sub TSI_BackupRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_BackupRestore.Click
        Try
            Dim config = New Xmlconfig(XMLfullpath, False) 'Nouvelle exemplaire de xmlconfig
            Dim DBfolder As String
            Dim FilenameDim = New OpenFileDialog()
            DBfolder = config.Settings("DBfolder").Value
            FilenameDim.Filter = "DB files (*.db)|*.db"
            FilenameDim.InitialDirectory = config.Settings("Backup").Item("BackupPath").Value
            FilenameDim.ShowDialog()

            ' A cancelled dialog leaves FileName empty, and under Option Compare Text "" equals
            ' Nothing, so the method exits before copying.
            If FilenameDim.FileName = Nothing Then Exit Sub

            ' The chosen backup overwrites BacchData.db in the configured DB folder. The version
            ' check that follows then decides whether an import is needed.
            System.IO.File.Copy(FilenameDim.FileName, Path.Combine(DBfolder, "BacchData.db"), True)

            If Not IsDBValid(VERSION_BDD, strDatabaseCon) Then
                Form_Import.Show()
                ImportUserDB()
                Form_Import.Close()
            End If
            MessageBox.Show(RM.GetString("TSI_BackupRestore_Click1"), RM.GetString("TSI_BackupRestore_Click2"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            ' This runs after Close. File.Delete does nothing when the file is already absent.
            System.IO.File.Delete(Path.Combine(DBfolder, "Bacch_temp.db"))

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Form_Pref_Load")
        End Try
    End Sub
    Private Sub TSI_French_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSI_French.CheckedChanged

        ' The other handler is detached while its box is set, so the two handlers don't fire each
        ' other back and forth. It is reattached at the end. The same pattern is used in
        ' TSI_English_CheckedChanged.
        RemoveHandler TSI_English.CheckedChanged, AddressOf TSI_English_CheckedChanged
        TSI_English.Checked = Not TSI_French.Checked
        ' _init keeps the culture from being written while the form is still initialising.
        If TSI_French.Checked And Not _init Then
            Dim config As New Xmlconfig(XMLfullpath, False)
            config.Settings("CultureInfo").Value = "fr-FR"
            config.Save(XMLfullpath)
            System.Windows.Forms.MessageBox.Show(RM.GetString("CultureInfoChangeMsg"),
                                                        RM.GetString("CultureInfoChangeTitle"),
                                                        System.Windows.Forms.MessageBoxButtons.OK,
                                                        System.Windows.Forms.MessageBoxIcon.Information)
        End If
        AddHandler TSI_English.CheckedChanged, AddressOf TSI_English_CheckedChanged

    End Sub


    Private Sub TSI_English_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSI_English.CheckedChanged

        RemoveHandler TSI_French.CheckedChanged, AddressOf TSI_French_CheckedChanged
        ' Keeps the two language items mutually exclusive, so exactly one of them stays checked.
        TSI_French.Checked = Not TSI_English.Checked


        If TSI_English.Checked And Not _init Then
            Dim config As New Xmlconfig(XMLfullpath, False)
            config.Settings("CultureInfo").Value = "en-US"
            config.Save(XMLfullpath)
            System.Windows.Forms.MessageBox.Show(RM.GetString("CultureInfoChangeMsg"),
                                                        RM.GetString("CultureInfoChangeTitle"),
                                                        System.Windows.Forms.MessageBoxButtons.OK,
                                                        System.Windows.Forms.MessageBoxIcon.Information)
        End If

        AddHandler TSI_French.CheckedChanged, AddressOf TSI_French_CheckedChanged
    End Sub

    Private Sub TSI_AutomaticUpdate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSI_AutomaticUpdate.CheckedChanged

        If Not _init Then
            Dim config As New Xmlconfig(XMLfullpath, False)
            ' The checkbox state is written on each change, except during initialisation.
            config.Settings("Maintenance")("IsAutomaticUpdate").Value = TSI_AutomaticUpdate.Checked
            config.Save(XMLfullpath)
        End If

    End Sub

    Private Sub TSI_Options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_Options.Click
        Form_Pref.ShowDialog()
        ' This resyncs the menu item with the setting the preferences dialog may have changed.
        ' Setting Checked can raise CheckedChanged, which saves the value again when _init is
        ' False.
        TSI_AutomaticUpdate.Checked = IsAutomaticUpdateChecked()
        Me.Refresh()
    End Sub

    Private Sub TSI_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_Help.Click
        System.Windows.Forms.Help.ShowHelp(Me, IO.Path.Combine(Application.StartupPath, CHMFile.HelpNamespace))
    End Sub

    Private Sub TSI_Web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_Web.Click
        Util.OuvrirLien("http://www.wine-guide.example")
    End Sub

    Private Sub TSI_Assistance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_Assistance.Click
        Util.OuvrirLien("http://www.wine-guide.example/forum")
    End Sub

    Private Sub TSI_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_Update.Click
        Try


            Dim LastVersion = sLastVersion()
            ' When sLastVersion returns Nothing, the method exits silently with no message.
            If LastVersion Is Nothing Then Exit Sub

            ' The comparison is on the exact version text, so any other value, newer or not, leads
            ' to the download offer.
            If LastVersion = Application.ProductVersion Then
                MessageBox.Show(RM.GetString("TSI_Update_Click1"), RM.GetString("TSI_Update_Click2"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                If MessageBox.Show(RM.GetString("TSI_Update_Click3"), RM.GetString("TSI_Update_Click4"), MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                    DownloadVersionAndInstall(LastVersion)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_Update_Click")
        End Try


    End Sub


    Private Sub TSI_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_About.Click
        AboutBox.ShowDialog()
    End Sub

    Private Sub TSI_Buy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_Buy.Click
        Form_Licence.ShowDialog()
        ' Libérer l'instance par défaut : à la prochaine ouverture, le contrat peut de nouveau être accepté.
        Form_Licence.Dispose()
    End Sub
    ''' <summary>
    ''' Form_Update gets the version through Tag. After it closes, the archive named
    ''' ProductName-version-silent.exe.zip is looked for in the DB folder.
    ''' </summary>
    Private Sub DownloadVersionAndInstall(LastVersion As String)
        Try
            frmUpdate = New Form_Update
            frmUpdate.Tag = LastVersion
            frmUpdate.ShowDialog()
            Dim DBfolder As String
            Dim config = New Xmlconfig(XMLfullpath, False)
            DBfolder = config.Settings("DBfolder").Value
            Dim ZipFileName = System.Windows.Forms.Application.ProductName & "-" & LastVersion & "-silent.exe.zip"

            If frmUpdate.DialogResult = Windows.Forms.DialogResult.Cancel Then
                ' On cancel, only the downloaded archive is removed and the form stays open.
                File.Delete(Path.Combine(DBfolder, ZipFileName))
            Else
                Dim SetupFileName = Util.Dezip(DBfolder, ZipFileName)
                File.Delete(Path.Combine(DBfolder, ZipFileName))
                Process.Start(SetupFileName)
                ' _init is set before Close, so the handlers guarded by _init save no settings
                ' while the form closes for the installer.
                _init = True
                Me.Close()
            End If

        Catch ex As Exception
            ' Any failure in this sequence shows the same resource message, without exception
            ' details.
            MessageBox.Show(RM.GetString("DownloadVersionAndInstall"), "DownloadVersionAndInstall", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs outside the Try, so an exception from it is not caught by the handler below.
        InitialiseBackupSettings()
        Try

            Dim config = New Xmlconfig(XMLfullpath, False) 'Nouvelle exemplaire de xmlconfig
            Dim DBfolder = config.Settings("DBfolder").Value

            ' Removes installers left from earlier updates that match ProductName-*-silent.exe in
            ' the DB folder.
            Dim fichiers() As String = Directory.GetFiles(DBfolder, (System.Windows.Forms.Application.ProductName & "-" & "*-silent.exe"))
            For Each nomfich As String In fichiers
                System.IO.File.Delete(nomfich)
            Next

            Try
                ' A failure to delete the temporary database is ignored, so the worker still
                ' finishes normally.
                System.IO.File.Delete(Path.Combine(DBfolder, "Bacch_temp.db"))
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "BackgroundWorker1_DoWork")
        End Try

    End Sub

End Class
