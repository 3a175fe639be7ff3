''' <summary>
''' The purchases grid. Mono's DataGridView raises no RowValidating, and its IsCurrentRowDirty forgets
''' a row's edits once each cell is committed. Under Mono this grid raises RowValidating before the
''' current row changes, and keeps the row dirty from its first changed value until then.
''' </summary>
Public Class DataGridViewWithRowValidating
    Inherits DataGridView

    Private Shared ReadOnly bMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private bRowDirty, bValidating As Boolean

    Public Shadows ReadOnly Property IsCurrentRowDirty As Boolean
        Get
            Return (bMono AndAlso bRowDirty) OrElse MyBase.IsCurrentRowDirty
        End Get
    End Property

    Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellValueChanged(e)
        bRowDirty = True
    End Sub

    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
        ' A save in the handler refills the grid; the moves that makes are not validated again.
        If bMono AndAlso Not bValidating AndAlso CurrentCell IsNot Nothing AndAlso rowIndex <> CurrentCell.RowIndex Then
            If Not EndEdit() Then Return False
            Dim e As New DataGridViewCellCancelEventArgs(CurrentCell.ColumnIndex, CurrentCell.RowIndex)
            bValidating = True
            Try
                OnRowValidating(e)
            Finally
                bValidating = False
            End Try
            If e.Cancel Then Return False
            bRowDirty = False
        End If
        Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
    End Function
End Class
