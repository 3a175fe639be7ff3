Public Class Form_Import

    ''' <summary>
    ''' Can be called from a worker thread. The call is then re-run on the UI thread, which blocks
    ''' until the label is repainted.
    ''' </summary>
    Public Sub SetText(ByVal [text] As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.LB_Progression.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.LB_Progression.Text = [text]
            Me.LB_Progression.Refresh()
        End If
    End Sub

    Private Delegate Sub SetTextCallback([text] As String)
End Class
