''' <summary>
''' Colonne dont les cellules se modifient avec un DateTimePicker. La valeur liée est du texte
''' ("yyyy-MM-dd 00:00:00") ; l'affichage suit le format de DefaultCellStyle.
''' </summary>
Public Class DataGridViewDateTimePickerColumn
    Inherits DataGridViewColumn

    Public Sub New()
        CellTemplate = New DataGridViewDateTimePickerCell
    End Sub

End Class

''' <summary>
''' Cellule texte dont l'éditeur est un DataGridViewDateTimePickerEditingControl.
''' </summary>
Public Class DataGridViewDateTimePickerCell
    Inherits DataGridViewTextBoxCell

    ''' <summary>
    ''' L'éditeur part de la date du texte de la cellule, ou d'aujourd'hui si elle est vide (DBNull).
    ''' Sous .NET la version de base place l'éditeur dans la grille. Sous Mono la grille l'y a déjà
    ''' placé et la version de DataGridViewTextBoxCell le remplacerait par une zone de texte : elle
    ''' n'y est donc pas appelée.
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
''' Éditeur de la cellule. Il valide la date au format de la base, que CDate relit.
''' </summary>
Public Class DataGridViewDateTimePickerEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    ''' <summary>
    ''' Date courte, comme l'affichage de la colonne (format "d").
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
    ''' Les touches de déplacement restent au DateTimePicker ; les autres vont à la grille si elle les veut.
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
    ''' Signale à la grille que la cellule est modifiée, pour qu'elle valide la nouvelle date.
    ''' </summary>
    Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
        EditingControlValueChanged = True
        EditingControlDataGridView?.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub

End Class
