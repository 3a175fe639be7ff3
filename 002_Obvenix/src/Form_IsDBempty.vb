''' <summary>
''' Setup dialog shown once at start when the cellar holds no wine: it offers to add a first wine
''' (the main window's add-wine action) or to close. Its texts are in the Lang resources.
''' </summary>
Public Class Form_IsDBempty
    Inherits System.Windows.Forms.Form

    Private RM As New Resources.ResourceManager(Application.ProductName & ".Lang", GetType(Form_IsDBempty).Assembly)
    Private WithEvents BT_Ajouter As New Button
    Private WithEvents BT_Fermer As New Button

    Public Sub New()
        Dim LB_Message As New Label With {.Text = RM.GetString("Form_IsDBemptyMessage"), .Location = New Point(12, 12), .Size = New Size(360, 60)}
        BT_Ajouter.Text = RM.GetString("Form_IsDBemptyAjouter")
        BT_Ajouter.SetBounds(156, 80, 110, 25)
        BT_Fermer.Text = RM.GetString("Form_IsDBemptyFermer")
        BT_Fermer.SetBounds(272, 80, 100, 25)
        BT_Fermer.DialogResult = DialogResult.Cancel
        Me.Text = RM.GetString("Form_IsDBemptyTitre")
        Me.ClientSize = New Size(384, 117)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.AcceptButton = BT_Ajouter
        Me.CancelButton = BT_Fermer
        Me.Controls.AddRange(New Control() {LB_Message, BT_Ajouter, BT_Fermer})
    End Sub

    Private Sub BT_Ajouter_Click(sender As Object, e As EventArgs) Handles BT_Ajouter.Click
        Me.Close()
        Init.f.BT_AjouterVin.PerformClick()
    End Sub

End Class
