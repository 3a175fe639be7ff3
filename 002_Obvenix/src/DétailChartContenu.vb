Public Class DétailChartContenu
    Dim RM As System.Resources.ResourceManager = Nothing

    Private Sub DétailChartContenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The painting and formatting handlers below pass RM, which stays Nothing until Load runs.
        RM = New System.Resources.ResourceManager(Application.ProductName & ".Lang", GetType(DétailChartContenu).Assembly)

        Try
            ' If the fill throws, the error is shown and Finally still binds the grid, so the
            ' window opens anyway.
            Call Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "DétailChartContenu_Load")
        Finally
            'ON AFFICHE LES RESULTATS DANS LE DATAGRID ET ON POSITIONNE LA FOCUS SUR LE BT FERMER
            With bs_CaveListeContenu
                .DataMember = "dt_CaveListeContenu"
                .DataSource = CaveDataSet
            End With
            DG_CaveListeContenu.DataSource = bs_CaveListeContenu
            ' The designer gives this column no DataPropertyName; it is bound to Cepages here by
            ' its Name, so renaming the column breaks this line.
            DG_CaveListeContenu.Columns.Item("CepagesDataGridViewTextBoxColumn").DataPropertyName = "Cepages"
            ' Mono maps the columns only when the grid gets its source, so the grid is bound again.
            DG_CaveListeContenu.DataSource = Nothing
            DG_CaveListeContenu.DataSource = bs_CaveListeContenu
            BT_Fermer.Select()
        End Try
    End Sub


    Private Sub DG_CaveListeContenu_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DG_CaveListeContenu.CellPainting
        FORM_DétailCave.ColorPainting("Couleur", sender, RM, e)
    End Sub
    Private Sub DG_CaveListeContenu_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DG_CaveListeContenu.CellFormatting
        FORM_DétailCave.ColorFormatting("Couleur", sender, RM, e)
        FORM_DétailCave.CellToolTipFormatting("ComplementsDataGridViewTextBoxColumn", sender, RM, e)
    End Sub
    Private Sub BT_Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Fermer.Click
        Close()
    End Sub
End Class
