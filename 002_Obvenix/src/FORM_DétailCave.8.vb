' Handles the interactions of the cellar-detail form's statistics charts. Double-clicking a
' tasting bar opens a detail dialog filtered to that bar's group and period. Right-clicking a bar
' keeps its index for the sort menu. The grouping, measure, column and date-range controls write
' into the shared arrays ParamètresChartContenu and ParamètresChartDegust (0 = grouping column, 1
' = aggregate expression, 2 and 3 = date bounds) and then rebind the visible chart.
' Binding_Chart_Contenu builds its SQLite query from SQL text stored in the application settings
' table. Option Compare Text makes every = and Select Case string comparison here
' case-insensitive.
Option Compare Text

Imports System.Globalization
Imports System.Data.SQLite
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

    '// Array contenant les paramètres actuellement utilisés pour les graphiques du form : regroupement, ordonnée, df (date from), dt (date to)

#Region "Gestion graphique onglet Dégustations"

    ''' <summary>
    ''' Turns the clicked tasting bar into a period window from its axis label. It then combines
    ''' that window with the form's date range and the bar's group into a DataView filter expression
    ''' for the detail dialog.
    ''' </summary>
    Private Sub Chart_Degust_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Chart_Degust.MouseDoubleClick

        Try
            Dim myHitTest As HitTestResult
            ' sender is late-bound, so HitTest is resolved at run time on the chart that raised
            ' the event.
            myHitTest = sender.HitTest(e.X, e.Y)

            ' Double-clicks on axes, legend or empty plot area fall through and do nothing.
            If myHitTest.ChartElementType = ChartElementType.DataPoint Then
                Dim DebutPointDonnée, FinPointDonnée As Integer
                Dim CurrentDate As Date
                Dim text_Regroupement, text_Colonne As String
                Dim axisLabel As Integer
                Dim month As Integer
                Dim nextMonth As Integer
                Dim SerieName As String
                Dim CurrentSerie As Series
                Dim DateDebut, DateFin As Date
                Dim filters As String
                DateDebut = DTP_MinDate.Value
                DateFin = DTP_MaxDate.Value

                text_Regroupement = CB_Regroupement.SelectedItem
                text_Colonne = CB_Colonnes.SelectedItem

                CurrentSerie = myHitTest.Series
                SerieName = CurrentSerie.Name

                Select Case text_Colonne

                    '//Colonne en Années
                    Case RM.GetString("CB_ColonnesAnnées")
                        ' The yearly axis label is converted to Integer. For example, "2019" gives
                        ' DebutPointDonnée 2019 and FinPointDonnée 2020 with month and nextMonth
                        ' 1, so the window is 2019-1-01 inclusive to 2020-1-01 exclusive.
                        axisLabel = myHitTest.Series.Points.Item(myHitTest.PointIndex).AxisLabel
                        DebutPointDonnée = axisLabel
                        FinPointDonnée = axisLabel + 1
                        month = 1
                        nextMonth = 1

                        DétailChartDegust.Text = RM.GetString("Chart_Degust_MouseDoubleClickMsg1") & text_Regroupement & " " & SerieName & _
                                                 " " & RM.GetString("strEn") & " " & axisLabel

                        '//Colonne en Mois
                    Case RM.GetString("CB_ColonnesMois")
                        ' The monthly label is parsed with the current culture. December rolls
                        ' over: a label for December 2019 gives 2019-12-01 to 2020-1-01, while
                        ' March 2019 gives 2019-3-01 to 2019-4-01.
                        CurrentDate = Date.Parse(myHitTest.Series.Points.Item(myHitTest.PointIndex).AxisLabel)
                        axisLabel = CurrentDate.Year
                        month = CurrentDate.Month
                        DebutPointDonnée = axisLabel
                        FinPointDonnée = If(month = 12, axisLabel + 1, axisLabel)
                        nextMonth = If(month = 12, 1, month + 1)

                        DétailChartDegust.Text = RM.GetString("Chart_Degust_MouseDoubleClickMsg1") & text_Regroupement & " " & SerieName & _
                                                 " " & RM.GetString("strEn") & " " & CurrentDate.ToString("MMMM") & " " & axisLabel

                End Select

                ' The series for rows without a group carries the same "(strSans grouping)" label
                ' that the SQL COALESCE produces. Its rows hold null in the grouping column, so
                ' they must be matched with IS NULL rather than by name.
                If SerieName = "(" & RM.GetString("strSans") & " " & text_Regroupement.ToLower & ")" Then

                    ' Two pairs of bounds are applied: the clicked period and the form's date
                    ' pickers. A period cut by the chosen range therefore only lists tastings
                    ' inside both. Month numbers are not zero-padded, for example #2019-3-01#.
                    filters = ParamètresChartDegust(0) & " IS NULL AND DateDegust >= #" & DebutPointDonnée & "-" & month & "-01# AND DateDegust < #" & FinPointDonnée & "-" & nextMonth _
                        & "-01# AND DateDegust >= #" & Strings.Format(DateDebut, "yyyy-MM-dd") & "# AND DateDegust <= #" & Strings.Format(DateFin, "yyyy-MM-dd") & "#"


                Else
                    ' Single quotes in the group name are doubled so that a name containing an
                    ' apostrophe stays one string literal in the filter expression.
                    filters = ParamètresChartDegust(0) & "='" & SerieName.Replace("'", "''") & "' AND DateDegust >= #" & DebutPointDonnée & "-" & month & "-01# AND DateDegust < #" & FinPointDonnée & "-" & nextMonth _
                        & "-01# AND DateDegust >= #" & Strings.Format(DateDebut, "yyyy-MM-dd") & "# AND DateDegust <= #" & Strings.Format(DateFin, "yyyy-MM-dd") & "#"

                End If

                ' The filter is set before the modal ShowDialog call, so the dialog opens already
                ' showing only the matching tastings.
                DétailChartDegust.bs_ListeDegust.Filter = filters
                DétailChartDegust.ShowDialog()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Chart_Contenu_MouseDoubleClick")
        End Try

    End Sub

    ''' <summary>
    ''' Runs on mouse-down, before the right-click menu opens. The menu is attached only over a real
    ''' data point, so right-clicking elsewhere shows no menu.
    ''' </summary>
    Private Sub Chart_Degust_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Chart_Degust.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim myHitTest As HitTestResult = sender.HitTest(e.X, e.Y)
            If myHitTest.ChartElementType = ChartElementType.DataPoint And myHitTest.PointIndex <> -1 Then
                Chart_Degust.ContextMenuStrip = CMS_Chart_Degust
                ' The sort menu items read this index back from Tag.
                CMS_Chart_Degust.Tag = myHitTest.PointIndex
            Else
                Chart_Degust.ContextMenuStrip = Nothing
            End If
        End If
    End Sub

#Region "Gestion tri graphique Dégustation"

    Private Sub TSI_SortBarASC_Click(sender As Object, e As System.EventArgs) Handles TSI_SortBarASC.Click

        ' Tag holds the boxed point index stored by Chart_Degust_MouseDown and is converted back
        ' implicitly.
        Dim PointIndex As Integer = CMS_Chart_Degust.Tag
        Util.SortSeriesOnXValue(Chart_Degust, PointIndex, Util.SortStyle.ASC)

    End Sub

    Private Sub TSI_SortBarDESC_Click(sender As Object, e As System.EventArgs) Handles TSI_SortBarDESC.Click

        Dim PointIndex As Integer = CMS_Chart_Degust.Tag
        Util.SortSeriesOnXValue(Chart_Degust, PointIndex, Util.SortStyle.DESC)

    End Sub

    ''' <summary>
    ''' Restores the default order by re-running the chart query instead of sorting the existing
    ''' points.
    ''' </summary>
    Private Sub TSI_SortRegroupementDegust_Click(sender As Object, e As System.EventArgs) Handles TSI_SortRegroupementDegust.Click

        '// ici avec le ParametresChartDegust, pas besoin de gérer RegroupementNULL car on filtre déjà sur IS NOT NULL lors de la creation du graphique.
        Dim Regroupement As String = CB_Regroupement.SelectedItem

        ' Region and Millésime set their column names directly. Any other grouping copies the
        ' column already chosen for the contents chart.
        Select Case Regroupement
            Case RM.GetString("CB_RegroupementRégion")
                ParamètresChartDegust(0) = "Region"
            Case RM.GetString("CB_RegroupementMillésime")
                ParamètresChartDegust(0) = "Millesime"
            ' Other groupings take the column chosen with the grouping (Pays, Appellation,
            ' Couleur), since the displayed text differs from the column name in English.
            Case Else
                '// On trie directement le graphique en utilisant la requête SQL
                ParamètresChartDegust(0) = ParamètresChartContenu(0)
        End Select

        Binding_Chart_Degust(ParamètresChartDegust)

    End Sub

#End Region

    ''' <summary>
    ''' Keeps menu labels, the chart title and the grouping column of both parameter arrays in step
    ''' with the chosen grouping. It then rebinds only the chart of the active tab.
    ''' </summary>
    Private Sub CB_Regroupement_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CB_Regroupement.SelectedIndexChanged

        Dim Regroupement As String = CB_Regroupement.SelectedItem

        TSI_SortRegroupementDegust.Text = RM.GetString("strTripar") & " " & Regroupement.ToLower & " " & RM.GetString("strDéfaut")
        TSI_SortRegroupementContenu.Text = RM.GetString("strTripar") & " " & Regroupement.ToLower

        _LabelTitreGraphique.Regroupement = RM.GetString("strPar") & " " & Regroupement

        LB_TitreGraphique.Text = _LabelTitreGraphique.Onglet & " " & _LabelTitreGraphique.Regroupement & " " & _LabelTitreGraphique.Ordonnée

        ' There is no Case Else, so an item matching none of these keeps the previous column.
        Select Case Regroupement
            Case RM.GetString("CB_RegroupementPays")
                ParamètresChartContenu(0) = "Pays"
            Case RM.GetString("CB_RegroupementRégion")
                ParamètresChartContenu(0) = "Region"
            Case RM.GetString("CB_RegroupementAppellation")
                ParamètresChartContenu(0) = "Appellation"
            Case RM.GetString("CB_RegroupementCouleur")
                ParamètresChartContenu(0) = "Couleur"
            Case RM.GetString("CB_RegroupementMillésime")
                ParamètresChartContenu(0) = "Millesime"
        End Select

        ' Both charts share one grouping column, so each array holds the same value at index 0.
        ParamètresChartDegust(0) = ParamètresChartContenu(0)

        '// On bind les graphiques (recherche SQL)
        If BT_stat_contenu.Checked Then
            ' Only the chart of the active tab is queried here; the other keeps its old binding
            ' until its own rebind.
            Binding_Chart_Contenu(ParamètresChartContenu)
        Else
            Binding_Chart_Degust(ParamètresChartDegust)
        End If

    End Sub

    ''' <summary>
    ''' Maps the chosen measure to SQL aggregate expressions: held stock for contents, consumed
    ''' quantity for tastings, optionally multiplied by the average price.
    ''' </summary>
    Private Sub CB_Ordonnée_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CB_Ordonnée.SelectedIndexChanged

        Dim Ordonnée As String = CB_Ordonnée.SelectedItem

        TSI_SortByQty.Text = RM.GetString("strTripar") & " " & If(Ordonnée = RM.GetString("CB_OrdonnéeNbBouteilles"), RM.GetString("strQuantité"), RM.GetString("strValeur")) & " " & RM.GetString("strDéfaut")

        _LabelTitreGraphique.Ordonnée = "(" & RM.GetString("strEn") & " " & Ordonnée & ")"

        LB_TitreGraphique.Text = _LabelTitreGraphique.Onglet & " " & _LabelTitreGraphique.Regroupement & " " & _LabelTitreGraphique.Ordonnée

        Select Case Ordonnée
            Case RM.GetString("CB_OrdonnéeNbBouteilles")
                ' These exact strings are compared literally in Binding_Chart_Contenu to decide
                ' whether the price join is added.
                ParamètresChartContenu(1) = "sum(QuantiteDetenue)"
                ParamètresChartDegust(1) = "sum(QteConsom)"

            Case RM.GetString("CB_OrdonnéeValeur")
                ParamètresChartContenu(1) = "sum(QuantiteDetenue*Prixmoyen)"
                ParamètresChartDegust(1) = "sum(QteConsom*PrixMoyen)"
        End Select

        If BT_stat_contenu.Checked Then
            Binding_Chart_Contenu(ParamètresChartContenu)
        Else
            Binding_Chart_Degust(ParamètresChartDegust)
        End If

    End Sub

    ''' <summary>
    ''' Swaps the annual and monthly wording in the existing title by text replacement, so the title
    ''' must already contain one of the two words for the change to show.
    ''' </summary>
    Private Sub CB_Colonnes_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CB_Colonnes.SelectedIndexChanged

        Select Case CB_Colonnes.SelectedItem
            Case RM.GetString("CB_ColonnesAnnées")
                LB_TitreGraphique.Text = LB_TitreGraphique.Text.Replace(RM.GetString("strMensuelle"), RM.GetString("strAnnuelle"))
            Case RM.GetString("CB_ColonnesMois")
                LB_TitreGraphique.Text = LB_TitreGraphique.Text.Replace(RM.GetString("strAnnuelle"), RM.GetString("strMensuelle"))
        End Select

        Binding_Chart_Degust(ParamètresChartDegust)

    End Sub

    '// Gestion selection plage de dates
    Private Sub CB_Plage_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles CB_Plage.SelectedIndexChanged

        ' Tagging both pickers with CB_Plage tells their Validated handlers, called below, not to
        ' switch the combo back to Custom while this handler sets the dates.
        DTP_MaxDate.Tag = CB_Plage
        DTP_MinDate.Tag = CB_Plage

        ' The end date is reset to today for every preset choice, not for Custom, which keeps the
        ' chosen one; only the last-year choice overrides it.
        If CStr(CB_Plage.SelectedItem) <> RM.GetString("CB_PlageCustom") Then DTP_MaxDate.Value = Today
        Dim Connection As SQLiteConnection
        Dim Command As SQLiteCommand

        Select Case CB_Plage.SelectedItem
            Case RM.GetString("CB_PlageAllDates")
                Connection = New SQLiteConnection(Init.strDatabaseCon)
                Try
                    Dim request As String = "SELECT min(DateDegust) FROM t_VinsConsom"
                    Connection.Open()
                    Command = New SQLiteCommand(request, Connection)
                    ' Takes the earliest tasting date in the consumption table; Today is passed to
                    ' Util.Coalesce as the alternative when the query yields no date.
                    Dim Mindate As Date = Util.Coalesce(Command.ExecuteScalar, Today)
                    Command.Dispose()
                    DTP_MinDate.Value = Mindate
                Finally
                    Connection.Dispose()
                End Try
            Case RM.GetString("CB_Plage5lastyears")
                ' Dates are built as dd/MM/yyyy text and parsed with fr-FR, so day-first order
                ' holds whatever the user's culture. The current year counts as one of the five:
                ' in 2024 the start is 01/01/2020.
                DTP_MinDate.Value = DateTime.Parse("01/01/" & Today.Year - 4, New CultureInfo("fr-FR"))
            Case RM.GetString("CB_Plage10lastyears")
                DTP_MinDate.Value = DateTime.Parse("01/01/" & Today.Year - 9, New CultureInfo("fr-FR"))
            Case RM.GetString("CB_PlageCurrentYear")
                DTP_MinDate.Value = DateTime.Parse("01/01/" & Today.Year, New CultureInfo("fr-FR"))
            Case RM.GetString("CB_PlageLastYear")
                DTP_MinDate.Value = DateTime.Parse("01/01/" & Today.Year - 1, New CultureInfo("fr-FR"))
                DTP_MaxDate.Value = DateTime.Parse("31/12/" & Today.Year - 1, New CultureInfo("fr-FR"))
            Case RM.GetString("CB_Plage12lastmonths")
                ' Starts on the first day of the month eleven months back, making the current
                ' month the twelfth. For example, on 15/03/2024 the start is 01/04/2023.
                DTP_MinDate.Value = DateTime.Parse("01/" & Today.AddMonths(-11).Month & "/" & Today.AddMonths(-11).Year, New CultureInfo("fr-FR"))
            Case RM.GetString("CB_Plage3lastmonths")
                DTP_MinDate.Value = DateTime.Parse("01/" & Today.AddMonths(-2).Month & "/" & Today.AddMonths(-2).Year, New CultureInfo("fr-FR"))
            Case RM.GetString("CB_Plage6lastmonths")
                DTP_MinDate.Value = DateTime.Parse("01/" & Today.AddMonths(-5).Month & "/" & Today.AddMonths(-5).Year, New CultureInfo("fr-FR"))
        End Select

        ' Calls the Validated handlers directly to push both dates into ParamètresChartDegust(2)
        ' and (3) and rebind. The Tag is still CB_Plage here, so neither handler changes the combo
        ' selection.
        DTP_MinDate_Validated(sender, EventArgs.Empty)
        DTP_MaxDate_Validated(sender, EventArgs.Empty)

        ' Clearing the Tag makes later manual date edits mark the range as Custom.
        DTP_MaxDate.Tag = Nothing
        DTP_MinDate.Tag = Nothing

    End Sub

#Region "Gestion selection de dates"

    Private Sub DTP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DTP_MaxDate.KeyPress, DTP_MinDate.KeyPress

        '// Envoie une touche tab si la touche Entrée est appuyée
        If e.KeyChar = Convert.ToChar(13) Then
            ' Enter is swallowed and replaced by Tab, so focus leaves the picker and its Validated
            ' handler applies the date.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub DTP_MinDate_DropDown(sender As Object, e As System.EventArgs) Handles DTP_MinDate.DropDown
        ' While the calendar is open, Validated is detached so that no rebind runs mid-selection.
        ' CloseUp reattaches it and applies the final date once.
        RemoveHandler DTP_MinDate.Validated, AddressOf DTP_MinDate_Validated
    End Sub

    Private Sub DTP_MinDate_CloseUp(sender As Object, e As System.EventArgs) Handles DTP_MinDate.CloseUp
        AddHandler DTP_MinDate.Validated, AddressOf DTP_MinDate_Validated
        Me.DTP_MinDate_Validated(sender, EventArgs.Empty)
    End Sub

    Private Sub DTP_MinDate_Validated(sender As Object, e As System.EventArgs) Handles DTP_MinDate.Validated

        ' The date is stored as text using the current culture's format.
        ParamètresChartDegust(2) = CStr(DTP_MinDate.Value)
        Binding_Chart_Degust(ParamètresChartDegust)

        If DTP_MinDate.Tag Is CB_Plage Then
            Exit Sub
        End If

        ' Changing the selection raises CB_Plage_SelectedIndexChanged. For Custom it keeps both
        ' dates and revalidates with the Tag set, so control does not come back here again. If
        ' Custom is already selected, the index does not change and no event fires.
        CB_Plage.SelectedItem = RM.GetString("CB_PlageCustom")

    End Sub

    Private Sub DTP_MaxDate_DropDown(sender As Object, e As System.EventArgs) Handles DTP_MaxDate.DropDown
        RemoveHandler DTP_MaxDate.Validated, AddressOf DTP_MaxDate_Validated
    End Sub

    Private Sub DTP_MaxDate_CloseUp(sender As Object, e As System.EventArgs) Handles DTP_MaxDate.CloseUp
        AddHandler DTP_MaxDate.Validated, AddressOf DTP_MaxDate_Validated
        Me.DTP_MaxDate_Validated(sender, EventArgs.Empty)
    End Sub

    Private Sub DTP_MaxDate_Validated(sender As Object, e As System.EventArgs) Handles DTP_MaxDate.Validated

        ' Same flow as DTP_MinDate_Validated, for the upper bound at index 3.
        ParamètresChartDegust(3) = CStr(DTP_MaxDate.Value)
        Binding_Chart_Degust(ParamètresChartDegust)

        If DTP_MaxDate.Tag Is CB_Plage Then
            Exit Sub
        End If

        CB_Plage.SelectedItem = RM.GetString("CB_PlageCustom")

    End Sub

#End Region
#End Region

#Region "Binding graphique suivant paramètres"

    ''' <summary>
    ''' Builds the grouped contents query around stored subqueries and binds the result to every
    ''' series of Chart_Contenu. paramètres(0) is the grouping column and paramètres(1) is the
    ''' aggregate. Both are concatenated directly into the SQL text.
    ''' </summary>
    Private Sub Binding_Chart_Contenu(ByVal paramètres() As String)

        Dim request As String = Nothing

        Dim text_Regroupement As String = CB_Regroupement.SelectedItem

        '//chaine de requete interne
        Dim ca_dataview As New DataView(CaveDataSet.dt_APPSETTINGS)
        ca_dataview.RowFilter = "NAME = 'r_Cave_Liste_Contenu'"
        ' The dt_APPSETTINGS row whose NAME matches holds the SQL text in column 1. If no row
        ' matches, indexing row 0 throws.
        Dim r_Cave_Liste_Contenu As String = ca_dataview(0)(1).ToString

        '//requete interne prix moyen
        ca_dataview.RowFilter = "NAME ='r_PrixMoyen'"
        Dim r_PrixMoyen As String = ca_dataview(0)(1).ToString

        If paramètres(1) = "sum(QuantiteDetenue*Prixmoyen)" Then
            ' The average-price subquery is joined on N_ref only for the value measure, since only
            ' that expression uses Prixmoyen.
            request = " INNER JOIN (" & r_PrixMoyen & ") r_PrixMoyen ON r_PrixMoyen.N_ref=r_Cave_Liste_Contenu.N_ref "
        End If

        ' For Pays by bottle count this reads: SELECT COALESCE(Pays, '(strSans pays)') AS Pays,
        ' sum(QuantiteDetenue) FROM (…) r_Cave_Liste_Contenu WHERE QuantiteDetenue<>0 GROUP BY
        ' Pays. Wines no longer held are excluded, and null groups get the label the double-click
        ' handler tests for.
        Dim sqliteCmd_chart As String = "SELECT COALESCE(" & paramètres(0) & ", '(" & RM.GetString("strSans") & " " & text_Regroupement.ToLower & ")') AS " & paramètres(0) _
                                      & ", " & paramètres(1) & " FROM (" & r_Cave_Liste_Contenu & ") r_Cave_Liste_Contenu " _
                                      & request & " WHERE QuantiteDetenue<>0 " _
                                      & " GROUP BY " & paramètres(0)

        Dim fConnexion As New SQLiteConnection(Init.strDatabaseCon)

        Try
            fConnexion.Open()

            Dim fCommand As New SQLiteCommand(sqliteCmd_chart, fConnexion)
            Dim adapter_chart As New SQLiteDataAdapter(fCommand)
            Dim DataSet_Chart As New DataSet
            Dim BindingSource_Chart As New BindingSource
            adapter_chart.Fill(DataSet_Chart, "Chart_Contenu")
            BindingSource_Chart.DataSource = DataSet_Chart
            BindingSource_Chart.DataMember = "Chart_Contenu"

            Chart_Contenu.DataSource = BindingSource_Chart
            ' The aggregate column is unaliased, so its expression text serves as the column name
            ' for sorting and for YValueMembers. Sorting descending puts the largest bars first.
            BindingSource_Chart.Sort = paramètres(1) & " desc"

            ' Every series in the chart is bound to the same X and Y columns.
            For Each serie As Series In Chart_Contenu.Series
                serie.XValueMember = paramètres(0)
                serie.YValueMembers = paramètres(1)
            Next

            Chart_Contenu.DataBind()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Binding_Chart_Contenu")
        Finally
            ' The connection is closed whether the fill succeeded or the error was shown.
            fConnexion.Close()
        End Try

    End Sub

#End Region

End Class
