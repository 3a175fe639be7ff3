' Builds SQL clauses from criterion strings, refilters the cellar-contents and tasting grids, and
' controls how their cells are drawn. ConcaténerCritèresSQL joins the non-empty criteria into a
' WHERE clause and uses OpérandGauche to collect each criterion's left operand into a matching
' GROUP BY list. MAJ_SourceDTG chooses a binding source by which criteria array it receives,
' applies the filter, restores the current record and refreshes the child grids. The formatting
' and painting helpers are called from grid events with a column name. Column layout changes are
' written to the XML settings file only once the form has finished initialising.
Option Compare Text

Imports System.Globalization
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.Security
Imports SettingsManager

Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MAJ_SourceDTG uses these to restore the current record after refiltering: the first for the
    ''' contents grid, the second for the tasting list.
    ''' </summary>
    Private WithEvents CurMa_CaveListeContenu As CurrencyManager
    Private WithEvents CurMa_ListeDegust As CurrencyManager

    ''' <summary>
    ''' Example: {"A=1", "", "B&lt;2"} gives WHERE "A=1 AND B&lt;2" and GROUP BY "A , B". Empty
    ''' strings add nothing, and a separator is added only when a later non-empty criterion exists.
    ''' </summary>
    Public Function ConcaténerCritèresSQL(ByVal Critères() As String) As ClauseSQL
        Util.WriteTickToLog(Util.bLogPerfON, Init.Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod().Name)

        Dim Critères1 As String = Nothing
        Dim Résultat As New ClauseSQL

        For i As Byte = 0 To Critères.Length - 1
            If Critères(i) <> "" Then
                ' The GROUP BY list takes only the left operand, so it lines up one-for-one with
                ' the WHERE terms.
                Résultat.ClauseGROUPBY &= OpérandGauche(Critères(i))

                Résultat.ClauseWHERE &= Critères(i)
                ' The separator check runs only after criteria at indexes 0 to 4, so a criterion
                ' at index 5 or beyond is never followed by a separator.
                If i < 5 Then
                    ' Concatenating all later criteria is a cheap test: the result is non-empty
                    ' exactly when at least one later criterion is non-empty.
                    For j As Byte = i + 1 To Critères.Length - 1
                        Critères1 &= Critères(j)
                    Next
                    If Critères1 <> "" Then
                        Résultat.ClauseGROUPBY &= " , "
                        Résultat.ClauseWHERE &= " AND "
                    End If
                    Critères1 = ""
                End If
            End If
        Next
        Return Résultat
    End Function


    ''' <summary>
    ''' Criteria are matched by reference with Is, not by content, so callers must pass
    ''' CritèresCaveListeContenu or CritèresListeDegust itself. CurrentKey arrives as a record key
    ''' and is reused as a row position.
    ''' </summary>
    Public Sub MAJ_SourceDTG(ByVal critères() As String, ByVal CurrentKey As Integer)
        Try

            Dim bs As BindingSource = Nothing
            Dim dtg As DataGridView = Nothing
            Dim CurMa As CurrencyManager = Nothing
            Dim DEFAULT_CRITERE As String = Nothing

            Select Case True
                Case critères Is CritèresCaveListeContenu
                    DEFAULT_CRITERE = Me.DEFAULT_CRITERE
                    bs = bs_CaveListeContenu
                    dtg = Init.f.DG_CaveListeContenu
                    CurMa = CurMa_CaveListeContenu
                    ' A key of 0 means position 0. Otherwise Find returns the index of the row
                    ' whose N_ref equals the key, or -1 if no row matches.
                    CurrentKey = If(CurrentKey = Nothing, 0, bs.Find("N_ref", CurrentKey))
                    ' RowEnter is detached while the filter changes, because refiltering moves
                    ' rows and would fire it. It is attached again straight after.
                    RemoveHandler DG_CaveListeContenu.RowEnter, AddressOf DG_CaveListeContenu_RowEnter
                Case critères Is CritèresListeDegust
                    DEFAULT_CRITERE = Nothing
                    bs = bs_ListeDegust
                    dtg = Init.f.DG_ListeDegust
                    CurMa = CurMa_ListeDegust
                    ' Same lookup as above, on the N_consom column of the tasting list.
                    CurrentKey = If(CurrentKey = Nothing, 0, bs.Find("N_consom", CurrentKey))
                    RemoveHandler DG_ListeDegust.RowEnter, AddressOf DG_ListeDegust_RowEnter
            End Select


            Dim filtre As String = FiltreDTG(critères)
            bs.Filter = filtre
            Select Case True
                Case critères Is CritèresCaveListeContenu
                    AddHandler DG_CaveListeContenu.RowEnter, AddressOf DG_CaveListeContenu_RowEnter
                Case critères Is CritèresListeDegust
                    AddHandler DG_ListeDegust.RowEnter, AddressOf DG_ListeDegust_RowEnter
            End Select

            ' The active-filter label is hidden when the filter equals the grid's default. For the
            ' tasting list the default is Nothing, and VB treats an empty filter as equal to it.
            LB_FiltreActif.Visible = If(filtre = DEFAULT_CRITERE, False, True)
            ' Child grids are refreshed for the restored row before the currency manager moves to
            ' it.
            MAJ_DTGenfants(dtg, CurrentKey)
            CurMa.Position = CurrentKey
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "MAJ_SourceDTG")
        End Try
    End Sub


    ''' <summary>
    ''' Returns the text before the first "=", "&lt;", "&gt;", or capital "L" or "I". Example:
    ''' "Prix&gt;10" gives "Prix". If none of these is found, Substring throws, a message is shown,
    ''' and Nothing is returned.
    ''' </summary>
    Public Function OpérandGauche(ByVal critère As String) As String
        Util.WriteTickToLog(Util.bLogPerfON, Init.Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod().Name)

        Dim delimiters() As Char = {"="c, _
                                    "<"c, _
                                    ">"c, _
                                    "<"c, _
                                    "L"c, _
                                    "I"c}
        Dim index As Integer = critère.IndexOfAny(delimiters)
        Dim OP As String
        Try
            OP = critère.Substring(0, index)
        Catch ex As Exception
            MessageBox.Show(RM.GetString("OpérandGaucheMsg1") & Chr(13) & critère, "OpérandGauche")
            OP = Nothing
        End Try

        Return OP
    End Function

    Private Sub BT_Maximize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Maximize.Click
        ' Focus moves to the parent navigator before the second panel collapses.
        Me.BN_ContenuParent.Focus()
        ' Collapsing Panel2 lets the first panel fill the split container. The two buttons swap
        ' visibility, so only the one that undoes the current state is shown.
        SplitContainer1.Panel2Collapsed = True
        BT_Maximize.Visible = False
        BT_Minimize.Visible = True
    End Sub

    Private Sub BT_Minimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Minimize.Click
        SplitContainer1.Panel2Collapsed = False
        BT_Minimize.Visible = False
        BT_Maximize.Visible = True
    End Sub

    Private Sub DTG_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles DG_CaveListeContenu.ColumnWidthChanged, DG_HistoriqueAchats.ColumnWidthChanged, DG_ListeDegust.ColumnWidthChanged
        ' While _init is set, layout changes come from setup, so they are not saved. After that,
        ' each change reopens and rewrites the whole XML file.
        If _init = False Then
            Dim xml As New Xmlconfig(Init.XMLfullpath, False)
            ' Settings are keyed by grid name, then column name. One handler therefore serves all
            ' three grids.
            xml.Settings(e.Column.DataGridView.Name)(e.Column.Name)("Width").Value = e.Column.Width
            xml.Save(Init.XMLfullpath)
        End If
    End Sub

    Private Sub DTG_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles DG_CaveListeContenu.ColumnDisplayIndexChanged, DG_ListeDegust.ColumnDisplayIndexChanged, DG_HistoriqueAchats.ColumnDisplayIndexChanged
        If _init = False Then
            Dim xml As New Xmlconfig(Init.XMLfullpath, False)
            xml.Settings(e.Column.DataGridView.Name)(e.Column.Name)("Index").Value = e.Column.DisplayIndex
            xml.Save(Init.XMLfullpath)
        End If
    End Sub

    Public Sub DateFormatting(ByVal DateColumnName As String, ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        If e.ColumnIndex = sender.Columns(DateColumnName).Index And Not IsDBNull(e.Value) Then
            Dim caveDate As Date
            ' The cell value is parsed in the current culture and shown with the short-date
            ' pattern. If parsing fails, the value is shown unchanged.
            If Date.TryParse(e.Value, caveDate) Then
                e.Value = caveDate.ToString("d", CultureInfo.CurrentCulture)
                e.FormattingApplied = True
            End If
        End If
    End Sub

    Public Sub PriceFormatting(ByVal PriceColumnName As String, ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        If e.ColumnIndex = sender.Columns(PriceColumnName).Index And Not IsDBNull(e.Value) Then
            ' Only the format string is set, and the grid applies it after the event. Example:
            ' 1234.5 becomes "1 234.50" followed by MyCurrency. The space is a literal group gap,
            ' and the decimal point follows the current culture.
            e.CellStyle.Format = "# ##0.00 " & Init.MyCurrency
        End If
    End Sub

    Public Sub ColorFormatting(ByVal ColorColumnName As String, ByVal sender As Object, ByVal RM As Resources.ResourceManager, ByVal e As DataGridViewCellFormattingEventArgs)
        ' RowIndex -1 is the header row, which is skipped.
        If e.RowIndex >= 0 AndAlso (e.ColumnIndex = sender.Columns(ColorColumnName).Index) Then
            ' Option Compare Text makes these matches case-insensitive, and the stored text must
            ' match the resource strings of the current UI language. Couleur4 and Couleur9 are
            ' drawn in ColorPainting instead. The colours go to the style of this formatting
            ' only, so a changed value keeps none of the previous ones.
            Select Case e.Value
                Case RM.GetString("Couleur1")
                    e.CellStyle.BackColor = Color.Yellow
                Case RM.GetString("Couleur2")
                    e.CellStyle.BackColor = Color.GreenYellow
                Case RM.GetString("Couleur3")
                    e.CellStyle.BackColor = Color.Gold
                Case RM.GetString("Couleur5")
                    e.CellStyle.BackColor = Color.PeachPuff
                Case RM.GetString("Couleur6")
                    e.CellStyle.BackColor = Color.IndianRed
                    e.CellStyle.ForeColor = Color.White
                Case RM.GetString("Couleur7")
                    e.CellStyle.BackColor = Color.Crimson
                Case RM.GetString("Couleur8")
                    e.CellStyle.BackColor = Color.Salmon
            End Select
        End If
    End Sub

    Public Sub CellToolTipFormatting(ByVal ComplementColumnName As String, ByVal sender As Object, ByVal RM As Resources.ResourceManager, ByVal e As DataGridViewCellFormattingEventArgs)
        If e.RowIndex >= 0 AndAlso (e.ColumnIndex = sender.Columns(ComplementColumnName).Index) Then
            ' The full text goes to the tooltip after passing through Util.Rtf2str. The cell then
            ' shows a fixed resource text, and the bound value itself is not changed.
            If Not IsDBNull(e.Value) AndAlso e.Value <> "" Then
                sender.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = Util.Rtf2str(e.Value)
                e.Value = RM.GetString("DG_CaveListeContenu_CellFormatting")
            End If
        End If
    End Sub

    Public Sub ColorPainting(ByVal ColorColumnName As String, ByVal sender As Object, ByVal RM As Resources.ResourceManager, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        Try
            ' Only Couleur4 and Couleur9 are drawn here. Every other value falls through to normal
            ' painting and the colours set in ColorFormatting.
            If e.RowIndex >= 0 AndAlso (e.ColumnIndex = sender.Columns(ColorColumnName).Index) Then
                Select Case e.Value
                    Case RM.GetString("Couleur4") 'Absent, à racheter
                        ' The hatch is a sparse olive pattern over a light background, so the
                        ' black text drawn next stays readable.
                        Using hb As New System.Drawing.Drawing2D.HatchBrush(HatchStyle.Percent10, Color.Olive, Color.GreenYellow)
                            e.Graphics.FillRectangle(hb, e.CellBounds)
                        End Using
                        'This example draws the text within the column cells. 
                        Using sf As New StringFormat
                            ' Only the vertical alignment is set; text stays left-aligned.
                            sf.LineAlignment = StringAlignment.Center
                            e.Graphics.DrawString(e.Value, e.CellStyle.Font, Brushes.Black, e.CellBounds, sf)
                        End Using
                        ' Handled stops the grid's default painting of this cell, so the grid
                        ' draws nothing of its own here, not even borders or selection highlight.
                        e.Handled = True
                    Case RM.GetString("Couleur9") 'Périmé
                        Using hb As New System.Drawing.Drawing2D.HatchBrush(HatchStyle.Percent10, Color.Olive, Color.Yellow)
                            e.Graphics.FillRectangle(hb, e.CellBounds)
                        End Using
                        'This example draws the text within the column cells. 
                        Using sf As New StringFormat
                            sf.LineAlignment = StringAlignment.Center
                            e.Graphics.DrawString(e.Value, e.CellStyle.Font, Brushes.Black, e.CellBounds, sf)
                        End Using
                        e.Handled = True
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ColorPainting")
        End Try
    End Sub

    Private Sub SelectRowOnMouseRightClick(ByVal dtg As DataGridView, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hit As DataGridView.HitTestInfo = dtg.HitTest(e.X, e.Y)
            ' RowIndex is -1 outside any row, for example on the column headers, and then nothing
            ' happens.
            If hit.RowIndex > -1 Then
                dtg.Rows(hit.RowIndex).Selected = True
                ' ColumnIndex is -1 over the row header. The row is then selected, but the current
                ' cell is left unchanged.
                If hit.ColumnIndex > -1 Then dtg.CurrentCell = dtg.Rows(hit.RowIndex).Cells(hit.ColumnIndex)
                ' Child grids are refreshed for the clicked row straight away, ahead of any
                ' RowEnter.
                MAJ_DTGenfants(dtg, hit.RowIndex)
                ' The stored column index can be -1 when the click was on the row header.
                Me.TSI_Figer.Tag = hit.ColumnIndex 'sert à figer la colonne
            End If
        End If
    End Sub

End Class
