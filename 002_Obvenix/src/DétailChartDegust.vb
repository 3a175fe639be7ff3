Public Class DétailChartDegust

    Dim RM As Resources.ResourceManager = Nothing

    Private Sub DétailChartDegust_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set before the grid is bound, since the painting and formatting handlers pass RM for the
        ' colour column.
        RM = New Resources.ResourceManager(Application.ProductName + ".Lang", GetType(DétailChartDegust).Assembly)
        Try
            ' If the fill throws, the error is shown and the Finally block still binds the grid
            ' and sets focus.
            Fill_DataTable(CaveDataSet, "r_ListeDegust", "dt_ListeDegust")
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "DétailChartDegust_Load")
        Finally
            With Me.bs_ListeDegust
                .DataMember = "dt_ListeDegust"
                .DataSource = CaveDataSet
            End With
            'Affectation de la source de données
            DG_ListeDegust.DataSource = Me.bs_ListeDegust
            ' The designer binds this column to "N_consom"; it is rebound here to "Cepages".
            DG_ListeDegust.Columns.Item("CepagesDataGridViewTextBoxColumn").DataPropertyName = "Cepages"
            ' Mono maps the columns only when the grid gets its source, so the grid is bound again.
            DG_ListeDegust.DataSource = Nothing
            DG_ListeDegust.DataSource = Me.bs_ListeDegust

            'Focus
            BT_Fermer.Select()
        End Try
    End Sub

    Private Sub DG_ListeDegust_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DG_ListeDegust.CellPainting
        'Mise en forme de la colonne couleur
        FORM_DétailCave.ColorPainting("Couleur", sender, RM, e)
    End Sub
    Private Sub DG_ListeDegust_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DG_ListeDegust.CellFormatting
        'Mise en forme des colonnes date et Couleur
        FORM_DétailCave.ColorFormatting("Couleur", sender, RM, e)
        FORM_DétailCave.DateFormatting("DateDegust", sender, e)
    End Sub

    Private Sub BT_Fermer_Click(sender As Object, e As EventArgs) Handles BT_Fermer.Click
        Me.Close()
    End Sub
End Class
