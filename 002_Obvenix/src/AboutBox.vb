''' <summary>
''' The usual About dialog: title, version, copyright and description from My.Application.Info.
''' </summary>
Public Class AboutBox
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The strings are looked up under ProductName &amp; ".Lang" in this class's assembly, so the
    ''' product name must match that resource's base name.
    ''' </summary>
    Private RM As New Resources.ResourceManager(Application.ProductName & ".Lang", GetType(AboutBox).Assembly)

    Public Sub New()
        ' The version is passed to the "AboutBoxVersion" format string, which places it.
        Dim LB_Info As New Label With {.Location = New Point(12, 12), .Size = New Size(360, 90),
            .Text = My.Application.Info.Title & vbCrLf &
                    String.Format(RM.GetString("AboutBoxVersion"), My.Application.Info.Version.ToString) & vbCrLf &
                    My.Application.Info.Copyright & vbCrLf & vbCrLf &
                    My.Application.Info.Description}
        ' Clicking this OK button closes a dialog shown with ShowDialog, and AcceptButton below
        ' makes Enter do the same.
        Dim BT_OK As New Button With {.Text = RM.GetString("AboutBoxOK"), .DialogResult = DialogResult.OK}
        BT_OK.SetBounds(297, 110, 75, 25)
        Me.Text = String.Format(RM.GetString("AboutBoxTitre"), My.Application.Info.Title)
        Me.ClientSize = New Size(384, 147)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.AcceptButton = BT_OK
        Me.Controls.AddRange(New Control() {LB_Info, BT_OK})
    End Sub

End Class
