' Supplies a grid column whose cells are star-rating cells and exposes the star settings at column
' level, grouped under Design in the property grid. Each setting is read from the CellTemplate.
' When a setting changes, it is written to the template, then to this column's cell in every row,
' and then the whole grid is repainted, so existing and future cells agree. GetPreferredWidth
' sizes the column from the largest rating it holds.
Imports System.Windows.Forms

''' <summary>
''' Implements a column that can contain DataGridViewStarRateCells
''' </summary>
Public Class DataGridViewStarRateColumn
    Inherits DataGridViewTextBoxColumn

    Public Sub New()
        ' The grid creates cells for new rows by cloning this template, and every property below
        ' casts it to DataGridViewStarRateCell, so it must be of that type.
        CellTemplate = New DataGridViewStarRateCell
    End Sub

    ''' <summary>
    ''' Width of the star
    ''' </summary>
    <System.ComponentModel.Category("Design"), System.ComponentModel.Description("Largeur de l'étoile")>
    Public Property StarWidth() As Integer
        Get
            ' The inherited CellTemplate can be set to Nothing, and reading then throws. Each
            ' setter reads this getter first in its comparison, so it throws too.
            If (Me.CellTemplate Is Nothing) Then
                Throw New InvalidOperationException("cell template required")
            Else
                Return CType(CellTemplate, DataGridViewStarRateCell).StarWidth
            End If
        End Get
        Set(ByVal value As Integer)
            ' An unchanged value does no work. Because the cell setter raises values under 5 to 5,
            ' setting 3 repeats the update every time, since the stored 5 never equals 3.
            If (Not (StarWidth = value)) Then
                Dim cell As DataGridViewStarRateCell

                CType(CellTemplate, DataGridViewStarRateCell).StarWidth = value

                ' SharedRow returns each row without unsharing it, and the cell in this column's
                ' position gets the new value; a cell of another type is skipped.
                If (Me.DataGridView Is Nothing = False) Then
                    For row = 0 To Me.DataGridView.Rows.Count - 1
                        cell = TryCast(Me.DataGridView.Rows.SharedRow(row).Cells(Me.Index), DataGridViewStarRateCell)
                        If (cell Is Nothing = False) Then
                            cell.StarWidth = value
                        End If
                    Next
                    ' Repaints the whole grid so every cell shows the new setting at once.
                    Me.DataGridView.Refresh()
                End If
            End If
        End Set
    End Property


    <System.ComponentModel.Description("Hauteur de l'étoile"), System.ComponentModel.Category("Design")>
    Public Property StarHeight() As Integer
        Get
            If (Me.CellTemplate Is Nothing) Then
                Throw New InvalidOperationException("cell template required")
            Else
                Return CType(CellTemplate, DataGridViewStarRateCell).StarHeight
            End If
        End Get
        Set(ByVal value As Integer)
            ' Same steps as StarWidth, applied to the height and clamped to 5 the same way.
            If (Not (StarHeight = value)) Then
                Dim cell As DataGridViewStarRateCell

                CType(CellTemplate, DataGridViewStarRateCell).StarHeight = value
                If (Not (Me.DataGridView Is Nothing)) Then
                    For row = 0 To Me.DataGridView.Rows.Count - 1
                        cell = TryCast(Me.DataGridView.Rows.SharedRow(row).Cells(Me.Index), DataGridViewStarRateCell)
                        If (cell Is Nothing = False) Then
                            cell.StarHeight = value
                        End If
                    Next
                    Me.DataGridView.Refresh()
                End If
            End If
        End Set
    End Property

    <System.ComponentModel.Description("Alignement des étoiles dans la cellule"), System.ComponentModel.Category("Design")>
    Public Property StarAlignment() As DataGridViewContentAlignment
        Get
            If (Me.CellTemplate Is Nothing) Then
                Throw New InvalidOperationException("cell template required")
            Else
                Return CType(CellTemplate, DataGridViewStarRateCell).StarAlignment
            End If
        End Get
        Set(ByVal value As DataGridViewContentAlignment)
            ' NotSet reaches the cells unchanged and paints like TopLeft.
            If (Not (StarAlignment = value)) Then
                Dim cell As DataGridViewStarRateCell
                CType(CellTemplate, DataGridViewStarRateCell).StarAlignment = value
                If (Not (Me.DataGridView Is Nothing)) Then
                    For row = 0 To Me.DataGridView.Rows.Count - 1
                        cell = TryCast(Me.DataGridView.Rows.SharedRow(row).Cells(Me.Index), DataGridViewStarRateCell)
                        If (cell Is Nothing = False) Then
                            cell.StarAlignment = value
                        End If
                    Next
                    Me.DataGridView.Refresh()
                End If
            End If
        End Set
    End Property

    <System.ComponentModel.Category("Design"), System.ComponentModel.Description("Image de l'étoile")>
    Public Property StarImage() As Image
        Get
            If (Me.CellTemplate Is Nothing) Then
                Throw New InvalidOperationException("cell template required")
            Else
                Return CType(CellTemplate, DataGridViewStarRateCell).StarImage
            End If
        End Get
        Set(ByVal value As Image)
            ' Images are compared by reference with Is, so a different Image object with the same
            ' pixels still triggers the update. The one object is then stored in the template and
            ' in every cell.
            If (Not (StarImage Is value)) Then
                Dim cell As DataGridViewStarRateCell
                CType(CellTemplate, DataGridViewStarRateCell).StarImage = value

                If (Not (Me.DataGridView Is Nothing)) Then
                    For row = 0 To Me.DataGridView.Rows.Count - 1
                        cell = TryCast(Me.DataGridView.Rows.SharedRow(row).Cells(Me.Index), DataGridViewStarRateCell)
                        If (cell Is Nothing = False) Then
                            cell.StarImage = value
                        End If
                    Next
                    Me.DataGridView.Refresh()
                End If
            End If
        End Set
    End Property

    Public Overrides Function GetPreferredWidth(ByVal autoSizeColumnMode As System.Windows.Forms.DataGridViewAutoSizeColumnMode, ByVal fixedHeight As Boolean) As Integer
        Dim value As Integer
        Dim autoW As Integer = MyBase.GetPreferredWidth(autoSizeColumnMode, fixedHeight)
        Dim currentW As Integer = autoW
        Dim w As Integer = StarWidth
        ' Finds the largest value in the column. Because value starts at 0, if every value is 0,
        ' negative or Nothing, the base width is returned unchanged.
        For l = 0 To Me.DataGridView.Rows.Count - 1
            If CInt(Me.DataGridView.Rows.Item(l).Cells(Me.Index).Value) > value Then
                value = Me.DataGridView.Rows.SharedRow(l).Cells(Me.Index).Value
            End If
        Next
        ' With header WrapMode True, the width is exactly the star row: a largest value of 4 with
        ' StarWidth 20 gives 80. Otherwise the larger of 80 and the base width is used, so a base
        ' width of 95 wins.
        If value <> 0 Then
            Select Case Me.DataGridView.ColumnHeadersDefaultCellStyle.WrapMode
                Case DataGridViewTriState.True
                    currentW = (value * w)
                Case Else
                    currentW = Math.Max(value * w, autoW)
            End Select
        End If
        Return currentW
    End Function

End Class
