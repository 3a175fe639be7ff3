Option Compare Text

Partial Public NotInheritable Class Form_Splash

    Public Sub SetText(ByVal text As String)
        If LB_Progression.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {text})
        Else
            LB_Progression.Text = text
            LB_Progression.Refresh()
        End If
    End Sub

    Private Sub Form_Splash_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Set up the dialog text at runtime according to the application's assembly information.  

        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' If the application title is missing, use the application name, without the extension.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Format the version information using the text set into the Version control at design time as the
        ' formatting string.  This allows for effective localization if desired.
        Version.Text = System.String.Format(Version.Text, Application.ProductVersion)
        Copyright.Text = My.Application.Info.Copyright
        Me.Refresh()
    End Sub

    Private Delegate Sub SetTextCallback(ByVal text As String)

End Class
