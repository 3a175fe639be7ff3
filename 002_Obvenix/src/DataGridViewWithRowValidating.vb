''' <summary>
''' The purchases grid and the grape grid. Mono's DataGridView raises no RowValidating, and its
''' IsCurrentRowDirty forgets a row's edits once each cell is committed. Under Mono this grid raises
''' RowValidating before the current row changes or the focus leaves it, and keeps the row dirty from
''' its first changed value until then.
''' </summary>
Public Class DataGridViewWithRowValidating
    Inherits DataGridView

    Private Shared ReadOnly bMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private bRowDirty, bValidating, bRefusé As Boolean
    Private sEditorText As String
    Private cEntrée As Control

    Public Shadows ReadOnly Property IsCurrentRowDirty As Boolean
        Get
            Return (bMono AndAlso bRowDirty) OrElse MyBase.IsCurrentRowDirty
        End Get
    End Property

    ' Mono's grid commits the cell and raises CellValueChanged when an edit ends with no change too:
    ' an editor left as it was opened keeps the row clean.
    Public Overrides Function BeginEdit(ByVal selectAll As Boolean) As Boolean
        BeginEdit = MyBase.BeginEdit(selectAll)
        If EditingControl IsNot Nothing Then sEditorText = EditingControl.Text
    End Function

    Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellValueChanged(e)
        If IsCurrentCellInEditMode AndAlso EditingControl IsNot Nothing AndAlso EditingControl.Text = sEditorText Then Return
        bRowDirty = True
    End Sub

    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
        ' While a row is removed, the source has lost it before the grid: the moves Mono makes then are
        ' not checked (the row left is gone). Its move to the new-row placeholder would start a new row
        ' inside the removal: the current cell goes to the row above instead (none above the first), and
        ' the move is refused, so that Mono neither selects nor scrolls to the placeholder.
        If bMono AndAlso DataSource IsNot Nothing AndAlso Rows.Count - 1 > BindingContext(DataSource, DataMember).Count Then
            bRowDirty = False
            If rowIndex < 1 OrElse rowIndex <> NewRowIndex Then Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            MyBase.SetCurrentCellAddressCore(If(rowIndex > 1, columnIndex, -1), rowIndex - 2, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Return False
        End If
        If bMono AndAlso CurrentCell IsNot Nothing AndAlso rowIndex <> CurrentCell.RowIndex AndAlso Not IsRowValid() Then Return False
        Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
    End Function

    ' Mono's own new row goes wrong: it is started by removing the placeholder row, which may be the
    ' current row (leaving it cancels the new row and starts a second one); the current cell may already
    ' have gone to the row above (Mono moves the source's position first); and the first value committed
    ' moves on to a next new row. The row is added to the source instead, with the placeholder put aside,
    ' and the cell clicked taken on it. The row is committed at once, that commit not passed on: Mono's
    ' grid would take it for one more row, with no row of the source behind it.
    Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
        If Not bMono Then
            MyBase.OnUserAddedRow(e)
            Return
        End If
        Dim iColonne As Integer = CurrentCell.ColumnIndex
        AllowUserToAddRows = False
        BindingContext(DataSource, DataMember).AddNew()
        Dim bs As BindingSource = DataSource
        bs.RaiseListChangedEvents = False
        bs.EndEdit()
        bs.RaiseListChangedEvents = True
        AllowUserToAddRows = True
        MyBase.SetCurrentCellAddressCore(iColonne, NewRowIndex - 1, True, False, False)
    End Sub

    ' Leaving the grid validates its row too, as .NET does: a cancel keeps the focus in the grid, and
    ' a button clicked to leave it is not clicked. Mono also validates it when its window selects its
    ' active control again (Form.SelectActiveControl, as the window is activated after a message),
    ' before the focus is back in the grid: that is not leaving it, and a row still to be corrected
    ' keeps the focus with no second message. So does a row refused while the same message is handled:
    ' Mono's text box selects itself twice for one click.
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If bMono AndAlso CurrentCell IsNot Nothing AndAlso ((bRowDirty AndAlso (bRefusé OrElse New StackTrace().GetFrames().Any(Function(f) f.GetMethod()?.Name = "SelectActiveControl"))) OrElse Not IsRowValid()) Then
            e.Cancel = True : cEntrée = Nothing
            Refuser()
        End If
        MyBase.OnValidating(e)
    End Sub

    ' Mono's grid ends its edit as it is left, before the grid is validated, which ends it again: a value
    ' refused once (its check, or a value that cannot be read, kept to be corrected) is refused again
    ' with no second message while the same message is handled.
    Protected Overrides Sub OnCellValidating(ByVal e As DataGridViewCellValidatingEventArgs)
        If bMono AndAlso bRefusé Then
            e.Cancel = True
            Return
        End If
        MyBase.OnCellValidating(e)
        If bMono AndAlso e.Cancel Then Refuser()
    End Sub

    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
        If bMono AndAlso bRefusé AndAlso IsCurrentCellInEditMode Then Return
        MyBase.OnDataError(displayErrorDialogIfNoHandler, e)
        If bMono AndAlso IsCurrentCellInEditMode Then Refuser()
    End Sub

    ' A refusal holds until the message being handled is done.
    Private Sub Refuser()
        If bRefusé Then Return
        bRefusé = True
        BeginInvoke(Sub() bRefusé = False)
    End Sub

    ' Mono's window validates the grid as it is left, before the control clicked has the focus, and that
    ' control takes the mouse once its click is handled. The grid ends its edit as it is left: the editor
    ' that had the focus is disposed, and then no control of the window has it, so that keys typed are
    ' lost. A message of the check takes the click's release: the control clicked would keep the mouse,
    ' and the next click, on the window's X too, would go to it. Once the row is found valid, the control
    ' entered takes the focus, and lets the mouse go when no button is down.
    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        cEntrée = FindForm()
        While TypeOf cEntrée Is ContainerControl AndAlso CType(cEntrée, ContainerControl).ActiveControl IsNot Nothing
            cEntrée = CType(cEntrée, ContainerControl).ActiveControl
        End While
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnValidated(ByVal e As EventArgs)
        MyBase.OnValidated(e)
        Dim c As Control = cEntrée
        cEntrée = Nothing
        If bMono AndAlso c IsNot Nothing Then BeginInvoke(Sub()
                                                               c.Focus()
                                                               If MouseButtons = MouseButtons.None Then c.Capture = False
                                                           End Sub)
    End Sub

    ' Mono's grid cancels an edit (Escape) by disposing the editor, which has the focus, and gives the
    ' focus to no control: the grid would not be left, nor its row checked, as another control is
    ' clicked. The grid takes the focus back.
    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        ProcessDataGridViewKey = MyBase.ProcessDataGridViewKey(e)
        If bMono AndAlso ProcessDataGridViewKey AndAlso e.KeyCode = Keys.Escape Then Focus()
    End Function

    Private Function IsRowValid() As Boolean
        ' A save in the handler refills the grid; the moves that makes are not validated again.
        If bValidating Then Return True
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
        Return True
    End Function
End Class
