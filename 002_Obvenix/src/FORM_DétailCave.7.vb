' Customises and drives two charts on the cellar detail form. Chart_Contenu pairs a pie (series 0)
' with a column series (series 1) whose points share indices, so colours, borders and highlights
' set on one pie point are mirrored on the column point at the same index. Chart_Degust has one
' series per wine category, coloured by series name. Both charts switch labels, tooltips and axis
' titles between bottle counts and currency values according to CB_Ordonnée. Hovering a chart
' outlines the element under the mouse and shows a magnifier cursor. Double-clicking a content
' slice opens a filtered detail list. Option Compare Text makes the string comparisons here ignore
' case.
Option Compare Text

Imports System.Data.SQLite
Imports System.Resources
Imports System.Windows.Forms.DataVisualization.Charting
Imports Obvenix.SettingsManager.FORM_Settings


Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

#Region "Déclaration des variables, constantes et enum"

    ' The icon is kept with the cursor made from its handle.
    Private Shared m_LoupeIcon As Icon
    Private Shared m_LoupeCursor As System.Windows.Forms.Cursor

#End Region

#Region "Propriétés"


    ''' <summary>
    ''' A pie slice smaller than this fraction of the series total loses its in-slice label and
    ''' keeps only a tooltip.
    ''' </summary>
    Private Const SEUIL_MIN_AFFICHAGE_LABEL As Single = 0.02 '2%

#End Region


#Region "Méthodes"

    ''' <summary>
    ''' Loads the magnifier cursor on the first call and returns the same shared instance to every
    ''' later caller and form instance.
    ''' </summary>
    Private Shared Function LoupeCursor() As System.Windows.Forms.Cursor
        If m_LoupeCursor Is Nothing Then
            m_LoupeIcon = My.Resources.cursor_loupe16
            m_LoupeCursor = New System.Windows.Forms.Cursor(m_LoupeIcon.Handle)
        End If
        Return m_LoupeCursor
    End Function

    Private Sub Chart_Contenu_Customize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chart_Contenu.Customize
        'Pour chaque point du chart, on modifie les couleurs de la serie "couleur" et on conserve l'apparence du chart dans l'autre
        'de manière à ce que la légende ne prenne en compte que la seconde serie

        With Me.Chart_Contenu.Series(0)
            ' Uses the chart's #VALX, #VAL and #PERCENT keywords. When the ordinate is the bottle
            ' count, values show as plain numbers; otherwise they show with two decimals followed
            ' by the currency symbol.
            .ToolTip = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), "#VALX = #VAL " & RM.GetString("Chart_Contenu_CustomizeBouteilles"), "#VALX = #VAL{# ##0.00 " & Init.MyCurrency & "}")
            .LegendToolTip = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), "#VAL " & RM.GetString("Chart_Contenu_CustomizeBouteilles") & " (#PERCENT{P0})", "#VAL{# ##0.00 " & Init.MyCurrency & "} (#PERCENT{P0})")
        End With

        With Me.Chart_Contenu.Series(1)
            .LabelFormat = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), "0", "# ##0 " & Init.MyCurrency)
            .ToolTip = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), "#PERCENT{P0} " & RM.GetString("Chart_Contenu_CustomizeTotalBouteilles"), "#PERCENT{P0} " & RM.GetString("Chart_Contenu_CustomizeTotalValeur"))
        End With

        ' Sets the Y axis title of the second chart area from the current ordinate choice.
        With Me.Chart_Contenu.ChartAreas(1)
            .AxisY.Title = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), RM.GetString("CB_OrdonnéeNbBouteilles"), RM.GetString("Chart_Contenu_CustomizeTotalValeur"))
        End With

        ' Walks the pie points by index and reads series 1 at the same index, so series 1 must
        ' hold at least as many points as series 0.
        For idx As Object = 0 To sender.Series(0).Points.Count - 1
            'couleurs
            Dim PE_Pie As DataPoint = sender.Series(0).Points(idx) 'point de ligne du pie
            Dim PE_Col As DataPoint = sender.Series(1).Points(idx) 'point de la ligne de la colonne

            'couleur
            Select Case PE_Pie.AxisLabel
                Case "Rouge sec"
                    PE_Pie.Color = Color.IndianRed
                Case "Blanc moelleux"
                    PE_Pie.Color = Color.Gold
                Case "Blanc sec"
                    PE_Pie.Color = Color.GreenYellow
                Case "Blanc ½ sec"
                    PE_Pie.Color = Color.Yellow
                Case "Rosé doux"
                    PE_Pie.Color = Color.Salmon
                Case "Rosé sec"
                    PE_Pie.Color = Color.PeachPuff
                Case "Rouge sec"
                    PE_Pie.Color = Color.IndianRed
                Case "Rouge doux"
                    PE_Pie.Color = Color.Crimson
                Case "Mousseux brut"
                    PE_Pie.Color = Color.GreenYellow
                    PE_Pie.BackSecondaryColor = Color.Olive
                    PE_Pie.BackHatchStyle = ChartHatchStyle.Percent10
                Case "Mousseux ½ sec"
                    PE_Pie.Color = Color.Yellow
                    PE_Pie.BackSecondaryColor = Color.Olive
                    PE_Pie.BackHatchStyle = ChartHatchStyle.Percent10
            End Select
            'Insérer un texte descriptif dans le secteur avec la valeur de quantité en bouteille ainsi que la part relative en %
            'hors de questions avec la place restreinte du chart : par contre affiche un tooltip ;)
            PE_Col.Color = PE_Pie.Color
            PE_Col.BackSecondaryColor = PE_Pie.BackSecondaryColor
            PE_Col.BackHatchStyle = PE_Pie.BackHatchStyle

            ' Example: with a pie total of 200 bottles, the threshold is 200 × 0.02 = 4. A slice
            ' of 3 has its label disabled and gets a tooltip carrying the value and percentage
            ' instead.
            If PE_Pie.YValues(0) < Util.SumYValues(sender.Series(0)) * SEUIL_MIN_AFFICHAGE_LABEL Then
                PE_Pie.SetCustomProperty("PieLabelStyle", "Disabled")
                PE_Pie.ToolTip = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), "#VALX = #VAL " & RM.GetString("Chart_Contenu_CustomizeBouteilles") & " (#PERCENT{P0})", "#VALX = #VAL{# ##0.00 " & Init.MyCurrency & "} (#PERCENT{P0})")
            End If


        Next


    End Sub

    ''' <summary>
    ''' Clears every highlight on both series, then re-applies a highlight only to the point under
    ''' the mouse. As a result, at most one pie slice is exploded at a time.
    ''' </summary>
    Private Sub Chart_Contenu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart_Contenu.MouseMove

        Dim result As HitTestResult = sender.HitTest(e.X, e.Y)
        For idx As Integer = 0 To sender.Series(0).Points.Count - 1
            Dim PE_Pie As DataPoint = sender.Series(0).Points(idx)
            Dim PE_Col As DataPoint = sender.Series(1).Points(idx)
            PE_Pie("Exploded") = "false"
            PE_Pie.BorderWidth = 1
            PE_Pie.BorderColor = Color.Empty

            PE_Col.BorderWidth = 1
            PE_Col.BorderColor = Color.Empty
        Next idx


        sender.Series(0).SetCustomProperty("PieLineColor", "black")
        ' A hit counts when it is a real data point (index other than -1) or a legend entry. In
        ' either case the hit's PointIndex selects the pie slice and the column at the same index.
        If (result.ChartElementType = ChartElementType.DataPoint And result.PointIndex <> -1) Or _
            result.ChartElementType = ChartElementType.LegendItem Then

            Dim PE_P As DataPoint = sender.Series(0).Points(result.PointIndex)
            Dim PE_C As DataPoint = sender.Series(1).Points(result.PointIndex)
            PE_P("Exploded") = "true"
            PE_P.BorderWidth = 3
            PE_P.BorderColor = Color.Black

            PE_C.BorderWidth = 3
            PE_C.BorderColor = Color.Black
            sender.Series(0).SetCustomProperty("PieLineColor", "black")
            sender.Cursor = LoupeCursor()
        Else
            sender.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Opens the detail dialog filtered on the category under the mouse. Any exception is reported
    ''' in a message box rather than propagated.
    ''' </summary>
    Private Sub Chart_Contenu_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart_Contenu.MouseDoubleClick
        Try
            Dim result As HitTestResult = sender.HitTest(e.X, e.Y)
            Dim F As String
            If (result.ChartElementType = ChartElementType.DataPoint And result.PointIndex <> -1) Or _
            result.ChartElementType = ChartElementType.LegendItem Then

                Dim srs As Series = result.Series
                Dim PE As DataPoint = sender.Series(0).Points(result.PointIndex)

                Dim Regroupement As String = CB_Regroupement.SelectedItem

                DétailChartContenu.Text = Me.RM.GetString("Chart_Contenu_MouseDoubleClickMsg1") & _
                        Regroupement & " " & PE.AxisLabel

                ' The slice for rows with no value in the grouping column is labelled "(" + the
                ' localised "without" word + the lower-cased grouping name + ")". That label is
                ' translated into an IS NULL test, while other labels become an equality test.
                ' Both filters also exclude rows whose held quantity is zero.
                If PE.AxisLabel = "(" & Me.RM.GetString("strSans") & " " & Regroupement.ToLower & ")" Then
                    F = ParamètresChartContenu(0) & " IS NULL AND QuantiteDetenue<>0"
                Else
                    ' Each single quote in the label is doubled, so a label containing one
                    ' apostrophe contributes two to the filter string.
                    F = ParamètresChartContenu(0) & "= '" & PE.AxisLabel.Replace("'", "''") & "' AND QuantiteDetenue<>0"
                End If


                With DétailChartContenu.bs_CaveListeContenu
                    .Filter = F
                End With

                ' The dialog's list is filtered before it is shown, so it opens already restricted
                ' to the clicked category.
                DétailChartContenu.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Chart_Contenu_MouseDoubleClick")
        End Try


    End Sub

    ''' <summary>
    ''' Sorts the chart's BindingSource descending on the column in ParamètresChartContenu(1), then
    ''' rebinds the chart so the new order is drawn. The DataSource must be a BindingSource, or the
    ''' cast throws.
    ''' </summary>
    Private Sub TSI_SortByQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_SortByQty.Click
        With DirectCast(Me.Chart_Contenu.DataSource, BindingSource)
            .Sort = ParamètresChartContenu(1) & " DESC"
        End With

        Me.Chart_Contenu.DataBind()

    End Sub

    ''' <summary>
    ''' Sorts ascending on the grouping column in ParamètresChartContenu(0) and rebinds the chart,
    ''' so categories appear in name order.
    ''' </summary>
    Private Sub TSI_SortRegroupementContenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_SortRegroupementContenu.Click
        With DirectCast(Me.Chart_Contenu.DataSource, BindingSource)
            .Sort = ParamètresChartContenu(0) & " ASC"
        End With

        Me.Chart_Contenu.DataBind()

    End Sub

    Private Sub Chart_Degust_Customize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chart_Degust.Customize
        For Each srs As Series In Me.Chart_Degust.Series

            'suppression éventuelle de hachures si modif. d'un graphique déjà instanciée
            srs.BackHatchStyle = ChartHatchStyle.None

            ' Series whose name matches none of these cases keep whatever colour they already had.
            Select Case srs.Name
                Case "Rouge sec"
                    srs.Color = Color.IndianRed
                Case "Blanc moelleux"
                    srs.Color = Color.Gold
                Case "Blanc sec"
                    srs.Color = Color.GreenYellow
                Case "Blanc ½ sec"
                    srs.Color = Color.Yellow
                Case "Rosé doux"
                    srs.Color = Color.Salmon
                Case "Rosé sec"
                    srs.Color = Color.PeachPuff
                Case "Rouge sec"
                    srs.Color = Color.IndianRed
                Case "Rouge doux"
                    srs.Color = Color.Crimson
                Case "Mousseux brut"
                    srs.Color = Color.GreenYellow
                    srs.BackSecondaryColor = Color.Olive
                    srs.BackHatchStyle = ChartHatchStyle.Percent10
                Case "Mousseux ½ sec"
                    srs.Color = Color.Yellow
                    srs.BackSecondaryColor = Color.Olive
                    srs.BackHatchStyle = ChartHatchStyle.Percent10
            End Select

            With srs
                .BorderColor = Color.Black
                ' The border is forced to black on every series so adjacent columns stay
                ' distinguishable. The tooltip and label format follow the same count-or-currency
                ' switch used for the content chart.
                .ToolTip = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), .Name & " = #VAL bouteilles", .Name & " = #VAL{# ##0.00 " & Init.MyCurrency & "}")
                .LabelFormat = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), "0", "# ##0 " & Init.MyCurrency)
            End With

        Next

        With Me.Chart_Degust.ChartAreas(0)
            .AxisY.Title = If(Me.CB_Ordonnée.SelectedItem = RM.GetString("CB_OrdonnéeNbBouteilles"), RM.GetString("CB_OrdonnéeNbBouteilles"), RM.GetString("Chart_Contenu_CustomizeValeur"))
            ' In years mode, the title is the years label with its last character dropped; for
            ' example, a 6-character label becomes 5 characters. Otherwise the months label is
            ' used.
            .AxisX.Title = If(Me.CB_Colonnes.SelectedItem = RM.GetString("CB_ColonnesAnnées"), RM.GetString("CB_ColonnesAnnées").Substring(0, RM.GetString("CB_ColonnesAnnées").Length - 1), RM.GetString("CB_ColonnesMois"))

            ' Lets the chart shrink X-axis labels down to a font size of 5 so that many periods
            ' still fit.
            .AxisX.IsLabelAutoFit = True
            .AxisX.LabelAutoFitMinFontSize = 5

        End With
    End Sub

    ''' <summary>
    ''' Resets every series border to width 1 on each move, then thickens only the series that was
    ''' hit. Here a whole series is highlighted, not a single point.
    ''' </summary>
    Private Sub Chart_Degust_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart_Degust.MouseMove
        Dim result As HitTestResult = sender.HitTest(e.X, e.Y)
        For Each srs As Series In Chart_Degust.Series
            srs.BorderWidth = 1
        Next srs

        If (result.ChartElementType = ChartElementType.DataPoint And result.PointIndex <> -1) Or result.ChartElementType = ChartElementType.LegendItem Then
            Dim srs2 As Series = result.Series
            srs2.BorderWidth = 3

            sender.Cursor = LoupeCursor()
        Else
            sender.Cursor = Cursors.Default
        End If
    End Sub

#End Region

End Class
