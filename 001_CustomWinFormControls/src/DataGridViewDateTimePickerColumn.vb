''' <summary>
''' A column whose cells are edited with a DateTimePicker. The bound value is text
''' ("yyyy-MM-dd 00:00:00"); the display follows the DefaultCellStyle format.
''' </summary>
Public Class DataGridViewDateTimePickerColumn
    Inherits DataGridViewColumn

    Public Sub New()
        CellTemplate = New DataGridViewDateTimePickerCell
    End Sub

End Class

''' <summary>
''' A text cell whose editor is a DataGridViewDateTimePickerEditingControl.
''' </summary>
Public Class DataGridViewDateTimePickerCell
    Inherits DataGridViewTextBoxCell

    ''' <summary>
    ''' The editor starts from the date in the cell's text, or today when it is empty (DBNull).
    ''' On .NET the base version places the editor in the grid. On Mono the grid has already placed
    ''' it and DataGridViewTextBoxCell's version would replace it with a text box, so it is not
    ''' called there.
    ''' </summary>
    Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, dataGridViewCellStyle As DataGridViewCellStyle)
        If Type.GetType("Mono.Runtime") Is Nothing Then MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim valeur As Object = GetValue(rowIndex)
        CType(DataGridView.EditingControl, DateTimePicker).Value = If(IsDate(valeur), CDate(valeur), Date.Today)
    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(DataGridViewDateTimePickerEditingControl)
        End Get
    End Property

End Class

''' <summary>
''' The cell's editor. It commits the date in the database's format, which CDate reads back.
''' </summary>
Public Class DataGridViewDateTimePickerEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    ''' <summary>
    ''' Short date, like the column's display (format "d").
    ''' </summary>
    Public Sub New()
        Format = DateTimePickerFormat.Short
    End Sub

    Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
    Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
    Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged

    Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            Return Value.ToString("yyyy-MM-dd 00:00:00")
        End Get
        Set(value As Object)
            If IsDate(value) Then Me.Value = CDate(value)
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            Return False
        End Get
    End Property

    Public Function GetEditingControlFormattedValue(context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return EditingControlFormattedValue
    End Function

    Public Sub ApplyCellStyleToEditingControl(dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        Font = dataGridViewCellStyle.Font
    End Sub

    ''' <summary>
    ''' Navigation keys stay with the DateTimePicker; the others go to the grid if it wants them.
    ''' </summary>
    Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        Select Case keyData And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    ''' <summary>
    ''' Tells the grid that the cell changed, so that it commits the new date.
    ''' </summary>
    Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
        EditingControlValueChanged = True
        EditingControlDataGridView?.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub

End Class
