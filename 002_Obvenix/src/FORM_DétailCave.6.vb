' Handles the context-menu actions on the cellar-contents and tasting grids (edit, add and delete
' for references and wines, show, filter, freeze and release columns), the switch between those
' two grids, and the two statistics charts. The edit and add handlers put a mode string in a
' dialog's Tag, wait for the modal dialog to close, then refill the dataset tables and restore the
' user's selections. The delete handlers remove the row through its table adapter and then refill
' the dependent tables. The two view buttons store the active grid in Tab_Livredecave.Tag and
' BN_ContenuParent.Tag, and the filter, freeze and release handlers read it back, so a view must
' have been chosen before those items run. Option Compare Text makes the string comparisons on Tag
' values below case-insensitive.
Option Compare Text

Imports SettingsManager
Imports Obvenix.Util
Imports CustomWinFormControls
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------------
    Private Sub TSI_ModifierReference_Click(sender As Object, e As EventArgs) Handles TSI_ModifierReference.Click
        '--------------------------------------------------------------------------
        'Mise à jour d'une vin
        '--------------------------------------------------------------------------
        Dim _N_ref As Integer = DG_CaveListeContenu.CurrentRow.Cells("N_ref").Value

        ' The reference key was taken from the current row before the dialog opens, because the
        ' refill below can move CurrentRow. The mode string reaches the dialog through its Tag, so
        ' it has to be set before ShowDialog.
        FORM_Référence.Tag = "UpdateReference"
        ' ShowDialog blocks until the dialog closes, so the refill below runs only after the
        ' dialog's changes are done.
        FORM_Référence.ShowDialog()

        Try
            ' Screen redraw is frozen while the tables and lists are refilled, and released again
            ' in the Finally block, like the refill flag, even when the refill fails.
            LockWindowUpdate(Me.Handle.ToInt32)

            'Mise à jour des DataTataset
            Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
            ' The tasting list is refilled as well as the cellar list, so both grids show the
            ' edited reference.
            Util.Fill_DataTable(CaveDataSet, "r_ListeDegust", "dt_ListeDegust")

            ' _Reinit stays True while the region and appellation lists are rebuilt. It is cleared
            ' once their selections have been restored, or in the Finally block if the refill fails.
            _Reinit = True

            ' Both combo selections are captured before their lookup tables are refilled. They are
            ' written back only after the two resource entries are inserted again, so a saved
            ' value that is one of those entries can still be found.
            Dim _cbRégion As String = CB_Région.SelectedValue
            Dim _cbAppellation As String = CB_Appellation.Text

            ta_Regions.Fill(CaveDataSet.dt_Regions)
            ta_Appellations.Fill(CaveDataSet.dt_Appellations)

            ' The two resource strings are inserted into each lookup binding source after its
            ' Fill, so the combos offer them beside the database rows. The same four calls follow
            ' every lookup refill in this file.
            Util.InsertValueInBindingSource(RM.GetString("strVide"), "Region", bs_Regions)
            Util.InsertValueInBindingSource(RM.GetString("strToutes"), "Region", bs_Regions)

            Util.InsertValueInBindingSource(RM.GetString("strVide"), "Appellation", bs_Appellations)
            Util.InsertValueInBindingSource(RM.GetString("strToutes"), "Appellation", bs_Appellations)

            CB_Région.SelectedValue = _cbRégion
            CB_Appellation.Text = _cbAppellation

            _Reinit = False

            ' An empty tasting grid leaves CurrentRow as Nothing. Otherwise its selection is found
            ' again by N_consom in the refilled list.
            If IsNothing(DG_ListeDegust.CurrentRow) = False Then
                Dim _N_consom As Integer = DG_ListeDegust.CurrentRow.Cells("N_consom").Value
                CurMa_ListeDegust.Position = bs_ListeDegust.Find("N_consom", _N_consom)
            End If

            ' Find returns -1 when no row carries the saved N_ref, and the idx = 0 branch below is
            ' then skipped.
            Dim idx As Integer = bs_CaveListeContenu.Find("N_ref", _N_ref)
            CurMa_CaveListeContenu.Position = idx
            ' Worked case: if the edited reference is now the first row, Find gives 0 and Position
            ' may already be 0. MAJ_DTGenfants is therefore called directly with index 0 instead
            ' of waiting for a position change.
            If idx = 0 Then
                MAJ_DTGenfants(DG_CaveListeContenu, idx)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_ModifierReference_Click")
        Finally
            _Reinit = False
            LockWindowUpdate(0)
        End Try

    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_AjouterReference_Click(sender As Object, e As EventArgs) Handles TSI_AjouterReference.Click
        '--------------------------------------------------------------------------
        'Mise à jour d'une vin
        '--------------------------------------------------------------------------
        FORM_Référence.Tag = "AddReference"
        FORM_Référence.ShowDialog()
        ' Under Mono the window can be taken as already active while the dialog is open (the purchase
        ' dialog closed at once after its message); it then gets no activation when the dialog is gone,
        ' and no control of it has the focus, so that keys go nowhere.
        If Not ContainsFocus Then ActiveControl?.Focus()

        Try
            'Mise à jour des DataTataset
            Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")

            ' Unlike the edit handler, both combos are saved and restored by SelectedValue here,
            ' and the refill runs without the window lock or the _Reinit flag.
            Dim _cbRégion As String = CB_Région.SelectedValue
            Dim _cbAppellation As String = CB_Appellation.SelectedValue

            ta_Regions.Fill(CaveDataSet.dt_Regions)
            ta_Appellations.Fill(CaveDataSet.dt_Appellations)

            Util.InsertValueInBindingSource(RM.GetString("strVide"), "Region", bs_Regions)
            Util.InsertValueInBindingSource(RM.GetString("strToutes"), "Region", bs_Regions)

            Util.InsertValueInBindingSource(RM.GetString("strVide"), "Appellation", bs_Appellations)
            Util.InsertValueInBindingSource(RM.GetString("strToutes"), "Appellation", bs_Appellations)

            CB_Région.SelectedValue = _cbRégion
            CB_Appellation.SelectedValue = _cbAppellation

            ' The Tag works as a one-shot flag set outside this handler. When it holds this string
            ' (a Nothing Tag compares as not equal), dt_VinsAchat, the child grids and the count
            ' and value labels are refreshed, and the Tag is cleared so the next add skips this
            ' work.
            If TSI_AjouterReference.Tag = "Liaisons à mettre à jour" Then
                ta_VinsAchat.Fill(CaveDataSet.dt_VinsAchat)
                MAJ_DTGenfants(Init.f.DG_CaveListeContenu, 0)
                MAJ_TXT_NB(CritèresCaveListeContenu)
                MAJ_TXT_Valeur(CritèresCaveListeContenu)
                TSI_AjouterReference.Tag = Nothing
            End If


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_AjouterReference_Click")
        End Try

    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_SupprimerReference_Click(sender As Object, e As EventArgs) Handles TSI_SupprimerReference.Click
        '--------------------------------------------------------------------------
        'http://pcsupport.about.com/od/fixtheproblem/f/taskfailed091102.htm
        '--------------------------------------------------------------------------
        If MessageBox.Show(RM.GetString("TSI_SupprimerReference_ClickMsg1") + Chr(13) + Chr(13) + RM.GetString("TSI_SupprimerReference_ClickMsg2"), RM.GetString("TSI_SupprimerReference_ClickMsg3"), MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
            ' Cancel leaves the database and the grids untouched.
            Exit Sub
        End If

        Try
            ' dt_References is refilled first so that Rows.Find, which searches the table's
            ' primary key, sees the rows as they are currently stored. The key is read from the
            ' cell at column index 0, so that column has to hold the reference key.
            ta_References.Fill(CaveDataSet.dt_References)
            Dim row As DataRow = Nothing
            With CaveDataSet.dt_References
                row = .Rows.Find(DG_CaveListeContenu.CurrentRow.Cells(0).Value)
                ' If no row matches, Find returns Nothing and Delete throws. The Catch then shows
                ' the error, and nothing has been removed.
                row.Delete()
                ' Delete only marks the row. Update sends the deletion to the database, and it
                ' must run before the refills below, or they would still return the row.
                ta_References.Update(CaveDataSet.dt_References)
            End With

            ' Every table shown on the form is refilled after the deletion. Then the child grids
            ' of both main grids and the count and value labels are recomputed against the current
            ' criteria.
            Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
            Util.Fill_DataTable(CaveDataSet, "r_ListeDegust", "dt_ListeDegust")

            ta_VinsAchat.Fill(CaveDataSet.dt_VinsAchat)
            ta_VinsConsom.Fill(CaveDataSet.dt_VinsConsom)

            MAJ_DTGenfants(Init.f.DG_ListeDegust, 0)
            MAJ_DTGenfants(Init.f.DG_CaveListeContenu, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_SupprimerReference_Click")
        End Try

    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_DisplayReference_Click(sender As Object, e As EventArgs) Handles TSI_DisplayReference.Click
        '--------------------------------------------------------------------------
        'Affichage d'une référence
        'Passage en mode contenu de cave, affichage de la référence en cours
        '--------------------------------------------------------------------------
        Dim _N_ref As Integer = DG_ListeDegust.CurrentRow.Cells("N_ref2").Value

        ' The key was read before the view switch because BT_Contenu's handler changes the active
        ' grid. The switch, the criteria reset and the checkbox all run before the search, so the
        ' search works on the list as they leave it.
        BT_Contenu.PerformClick()
        BT_RéinitCritères.PerformClick()
        CHK_RuptureDeStock.Checked = True

        Dim idx As Integer = bs_CaveListeContenu.Find("N_ref", _N_ref)
        CurMa_CaveListeContenu.Position = idx
        ' Setting the scroll index brings the found row to the top of the visible rows, in
        ' addition to selecting it.
        DG_CaveListeContenu.FirstDisplayedScrollingRowIndex = idx

    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_ModifierVin_Click(sender As Object, e As EventArgs) Handles TSI_ModifierVin.Click
        '--------------------------------------------------------------------------
        'Mise à jour d'une vin
        '--------------------------------------------------------------------------
        Dim _N_ref As Integer = DG_CaveListeContenu.CurrentRow.Cells("N_ref").Value

        ' The reference key was read before the dialog, and the mode goes through FORM_Vin's Tag,
        ' as in TSI_ModifierReference_Click.
        FORM_Vin.Tag = "UpdateVin"
        FORM_Vin.ShowDialog()

        Try
            'Mise à jour des DataTataset
            Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
            ' Both lists are refilled, since an edited wine can appear in the cellar rows and in
            ' the tasting rows.
            Util.Fill_DataTable(CaveDataSet, "r_ListeDegust", "dt_ListeDegust")

            ' With an empty tasting grid, CurrentRow is Nothing and its position is left alone.
            If IsNothing(DG_ListeDegust.CurrentRow) = False Then
                Dim _N_consom As Integer = DG_ListeDegust.CurrentRow.Cells("N_consom").Value
                CurMa_ListeDegust.Position = bs_ListeDegust.Find("N_consom", _N_consom)
            End If

            CurMa_CaveListeContenu.Position = bs_CaveListeContenu.Find("N_ref", _N_ref)
            ' As in TSI_ModifierReference_Click, row 0 may not change Position, so the child grids
            ' are refreshed explicitly.
            If CurMa_CaveListeContenu.Position = 0 Then MAJ_DTGenfants(DG_CaveListeContenu, 0)


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_ModifierVin_Click")
        End Try

    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_AjouterVin_Click(sender As Object, e As EventArgs) Handles TSI_AjouterVin.Click, BT_AjouterVin.Click
        '--------------------------------------------------------------------------
        'Mise à jour d'une vin
        '--------------------------------------------------------------------------
        If AllowAddWine() = False Then
            ' When AllowAddWine returns False, the dialog is never opened. This handler serves
            ' both the menu item and BT_AjouterVin.
            Exit Sub
        End If

        FORM_Vin.Tag = "AddVin"
        FORM_Vin.ShowDialog()
        Try
            ' The inner Try drops a failed refill of the cellar list, so the flag check below
            ' still runs and the flag is still cleared.
            Try
                Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
            Catch ex As Exception
            End Try
            ' The flag is read from TSI_AjouterVin.Tag even when BT_AjouterVin raised the click.
            ' It compares case-insensitively, and a Nothing Tag does not match.
            If TSI_AjouterVin.Tag = "Liaisons à mettre à jour" Then
                ta_VinsAchat.Fill(CaveDataSet.dt_VinsAchat)
                MAJ_DTGenfants(Init.f.DG_CaveListeContenu, 0)
                MAJ_TXT_NB(CritèresCaveListeContenu)
                MAJ_TXT_Valeur(CritèresCaveListeContenu)
                TSI_AjouterVin.Tag = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_AjouterVin_Click")
        End Try

    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_SupprimerVin_Click(sender As Object, e As EventArgs) Handles TSI_SupprimerVin.Click
        '--------------------------------------------------------------------------
        'http://pcsupport.about.com/od/fixtheproblem/f/taskfailed091102.htm
        '--------------------------------------------------------------------------
        If MessageBox.Show(RM.GetString("TSI_SupprimerVin_ClickMsg1") + Chr(13) + Chr(13) + RM.GetString("TSI_SupprimerVin_ClickMsg2"), RM.GetString("TSI_SupprimerVin_ClickMsg3"), MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Try
            ta_Vins.Fill(CaveDataSet.dt_Vins)
            Dim row As DataRow = Nothing
            With CaveDataSet.dt_Vins
                ' The wine is located by the grid's N_vin cell, looked up by column name. The
                ' reference delete uses column index 0 instead. A missing row makes Delete throw
                ' into the Catch.
                row = .Rows.Find(DG_CaveListeContenu.CurrentRow.Cells("N_vin").Value)
                row.Delete()
                ' Update must come before the refills below, so that they no longer return the
                ' deleted wine.
                ta_Vins.Update(CaveDataSet.dt_Vins)
            End With
            ' The same refills and recomputations as after a reference delete, in the same order.
            Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
            Util.Fill_DataTable(CaveDataSet, "r_ListeDegust", "dt_ListeDegust")
            ta_VinsAchat.Fill(CaveDataSet.dt_VinsAchat)
            ta_VinsConsom.Fill(CaveDataSet.dt_VinsConsom)
            MAJ_DTGenfants(Init.f.DG_ListeDegust, 0)
            MAJ_DTGenfants(Init.f.DG_CaveListeContenu, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_SupprimerVin_Click")
        End Try

    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_Filtrer_Click(sender As Object, e As EventArgs) Handles TSI_Filtrer.Click
        '--------------------------------------------------------------------------
        'Filtrage sur la valeur de la cellule qui a donné lieu au pop
        '--------------------------------------------------------------------------
        Dim _Critères(1) As String
        ' Tab_Livredecave.Tag holds the active grid, stored by BT_Contenu_Click or
        ' BT_HistoriqueDégustations_Click.
        Dim dgv As DataGridView = Me.Tab_Livredecave.Tag
        Dim bs As BindingSource = Nothing
        Dim Filtre As String

        Try
            ' The criterion compares the cell's bound column with its text, with single quotes
            ' doubled. Example: L'Étoile in a column bound to Appellation gives Appellation=
            ' 'L''Étoile', which keeps the filter expression well formed.
            _Critères(0) = dgv.Columns(dgv.CurrentCell.ColumnIndex).DataPropertyName & "= '" & dgv.CurrentCell.Value.ToString.Replace("'", "''") & "'"

            ' Select Case True runs the first Case whose test is True. For the cellar grid, the
            ' criterion at index 5 of CritèresCaveListeContenu is kept beside the new one. For the
            ' tasting grid, _Critères(1) stays Nothing.
            Select Case True
                Case dgv Is DG_CaveListeContenu
                    bs = bs_CaveListeContenu
                    _Critères(1) = CritèresCaveListeContenu(5)
                Case dgv Is DG_ListeDegust
                    bs = bs_ListeDegust
            End Select

            ' FiltreDTG builds the filter string from the criteria array. The result replaces any
            ' filter the binding source already had.
            Filtre = FiltreDTG(_Critères)
            bs.Filter = Filtre
            LB_FiltreActif.Visible = True

            ' The count and value labels follow only the cellar grid, and they are recomputed from
            ' the filtered criteria.
            If dgv Is DG_CaveListeContenu Then
                MAJ_TXT_NB(_Critères)
                MAJ_TXT_Valeur(_Critères)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_Filtrer_Click")
        End Try
    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_Figer_Click(sender As Object, e As EventArgs) Handles TSI_Figer.Click
        '--------------------------------------------------------------------------
        '--------------------------------------------------------------------------
        Try
            ' BN_ContenuParent.Tag holds the active grid. TSI_Figer.Tag holds the column index and
            ' is set outside this handler.
            Dim dg As DataGridView = Me.BN_ContenuParent.Tag
            Dim _idx_colonne As Integer = Me.TSI_Figer.Tag
            ' Freezing one column also freezes every column displayed to its left. The loop below
            ' therefore saves the state of every column, not only this one.
            dg.Columns(_idx_colonne).Frozen = True

            ' Settings are keyed by grid name, then column name, then Frozen. The file is written
            ' once, after all columns are stored.
            Dim xml As New Xmlconfig(XMLfullpath, False)
            For Each col As DataGridViewColumn In dg.Columns
                xml.Settings.Item(dg.Name).Item(col.Name).Item("Frozen").Value = col.Frozen
            Next col
            xml.Save(XMLfullpath)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_Figer_Click")
        End Try
    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_Libérer_Click(sender As Object, e As EventArgs) Handles TSI_Libérer.Click
        '--------------------------------------------------------------------------
        '--------------------------------------------------------------------------
        Try
            Dim dg As DataGridView = Me.BN_ContenuParent.Tag

            Dim xml As New Xmlconfig(XMLfullpath, False)
            ' Each column is unfrozen and saved as False, which undoes every Frozen value that
            ' TSI_Figer_Click stored for this grid.
            For Each col As DataGridViewColumn In dg.Columns
                col.Frozen = False
                xml.Settings.Item(dg.Name).Item(col.Name).Item("Frozen").Value = False
            Next col
            xml.Save(XMLfullpath)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "TSI_Libérer_Click")
        End Try
    End Sub
    '--------------------------------------------------------------------------
    Private Sub BT_Contenu_Click(sender As Object, e As EventArgs) Handles BT_Contenu.Click
        '--------------------------------------------------------------------------
        '--------------------------------------------------------------------------
        Try
            ' Redraw is frozen during the switch and released at the end of the Try.
            LockWindowUpdate(Me.Handle.ToInt32)

            ' These three assignments are the shared state that the filter, freeze and release
            ' handlers read back.
            Tab_Livredecave.Tag = DG_CaveListeContenu
            BN_ContenuParent.BindingSource = bs_CaveListeContenu
            BN_ContenuParent.Tag = DG_CaveListeContenu

            ' An empty grid has no CurrentRow, and then the child grids are not refreshed.
            If IsNothing(DG_CaveListeContenu.CurrentRow) = False Then MAJ_DTGenfants(Init.f.DG_CaveListeContenu, DG_CaveListeContenu.CurrentRow.Index)

            ' One active-filter label serves both views, so it is moved into the visible criteria
            ' box. It is shown only when the filter differs from DEFAULT_CRITERE.
            LB_FiltreActif.Parent = Me.GB_CritèresCaveListeContenu
            LB_FiltreActif.Visible = If(bs_CaveListeContenu.Filter = DEFAULT_CRITERE, False, True)

            GB_CritèresCaveListeContenu.Show()
            GB_CritèresListeDegust.Hide()

            DG_CaveListeContenu.Show()
            BN_ContenuParent.Focus()
            DG_ListeDegust.Hide()

            LB_ContenuCave.Text = RM.GetString("BT_Contenu_ClickMsg1")

            BT_GestionColonnesCaveListeContenu.Visible = True
            BT_GestionColonnesListeDegust.Visible = False

            ' Every context-menu item is shown, and then only TSI_DisplayReference is hidden. The
            ' tasting view does the reverse and shows six items.
            For Each _TSI As ToolStripItem In CMS_ContenuParent.Items
                _TSI.Visible = True
            Next

            TSI_DisplayReference.Visible = False

            SplitContainer2.Panel1.Show()
            LB_DétailDégustations.Text = RM.GetString("BT_Contenu_ClickMsg2")
            BT_AjouterVin.Visible = True

            LockWindowUpdate(0)

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "BT_Contenu_Click")
        End Try
    End Sub
    '--------------------------------------------------------------------------
    Private Sub BT_Contenu_CheckedChanged(sender As Object, e As EventArgs) Handles BT_Contenu.CheckedChanged
        '--------------------------------------------------------------------------
        BT_HistoriqueDégustations.Checked = Not BT_Contenu.Checked
        ' Trace: checking BT_Contenu unchecks BT_HistoriqueDégustations and enables it. That
        ' raises its own CheckedChanged, which sets BT_Contenu.Checked to True again (no change,
        ' so no further event) and disables BT_Contenu. The checked button ends disabled, so only
        ' the other one can be clicked.
        BT_HistoriqueDégustations.Enabled = BT_Contenu.Checked
    End Sub
    '--------------------------------------------------------------------------
    Private Sub BT_HistoriqueDégustations_Click(sender As Object, e As EventArgs) Handles BT_HistoriqueDégustations.Click
        '--------------------------------------------------------------------------
        '--------------------------------------------------------------------------
        Try

            ' The same shared state as in BT_Contenu_Click, pointed at the tasting grid.
            Tab_Livredecave.Tag = DG_ListeDegust
            BN_ContenuParent.BindingSource = bs_ListeDegust
            BN_ContenuParent.Tag = DG_ListeDegust

            If IsNothing(DG_ListeDegust.CurrentRow) = False Then
                MAJ_DTGenfants(Init.f.DG_ListeDegust, DG_ListeDegust.CurrentRow.Index)
            End If

            ' The tasting criteria box takes the cellar box's location and size, so the two share
            ' one spot and only one is shown at a time.
            With GB_CritèresListeDegust
                .Location = GB_CritèresCaveListeContenu.Location
                .Size = GB_CritèresCaveListeContenu.Size
                .Show()
            End With

            ' Moved once the box is shown: Mono moves the label's window only into a parent that
            ' has its own, and the box gets it when first shown.
            LB_FiltreActif.Parent = Me.GB_CritèresListeDegust
            ' Here the label shows whenever any filter is set, because the test is against Nothing
            ' rather than DEFAULT_CRITERE.
            LB_FiltreActif.Visible = If(IsNothing(bs_ListeDegust.Filter), False, True)

            GB_CritèresCaveListeContenu.Hide()

            ' BringToFront puts the tasting grid above the cellar grid in the z-order before the
            ' cellar grid is hidden.
            DG_ListeDegust.BringToFront()
            DG_ListeDegust.Show()
            DG_CaveListeContenu.Hide()

            LB_ContenuCave.Text = RM.GetString("BT_HistoriqueDégustations_ClickMsg1")

            BT_GestionColonnesListeDegust.Visible = True
            BT_GestionColonnesCaveListeContenu.Visible = False

            For Each _TSI As ToolStripItem In CMS_ContenuParent.Items
                _TSI.Visible = False
            Next

            ' Out of all the items hidden above, only these six come back in the tasting view.
            TSI_DisplayReference.Visible = True
            ToolStripSeparator15.Visible = True
            TSI_Filtrer.Visible = True
            ToolStripSeparator19.Visible = True
            TSI_Figer.Visible = True
            TSI_Libérer.Visible = True

            SplitContainer2.Panel1.Hide()
            LB_DétailDégustations.Text = RM.GetString("BT_HistoriqueDégustations_ClickMsg2")
            BT_AjouterVin.Visible = False

            LockWindowUpdate(0)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "BT_HistoriqueDégustations_Click")
        End Try
    End Sub
    '--------------------------------------------------------------------------
    Private Sub BT_HistoriqueDégustations_CheckedChanged(sender As Object, e As EventArgs) Handles BT_HistoriqueDégustations.CheckedChanged
        '--------------------------------------------------------------------------
        BT_Contenu.Checked = Not BT_HistoriqueDégustations.Checked
        ' This mirrors BT_Contenu_CheckedChanged. The pair settles after one round because
        ' assigning an unchanged Checked value raises no event.
        BT_Contenu.Enabled = BT_HistoriqueDégustations.Checked
    End Sub
    '--------------------------------------------------------------------------
    Private Sub Tab_Statistiques_Enter(sender As Object, e As EventArgs) Handles Tab_Statistiques.Enter
        '--------------------------------------------------------------------------
        '--------------------------------------------------------------------------
        Binding_Chart_Contenu(ParamètresChartContenu)
        ' Both charts are rebound each time the tab is entered, so they show the current data.
        Binding_Chart_Degust(ParamètresChartDegust)
    End Sub
    '--------------------------------------------------------------------------
    Private Sub BT_stat_contenu_Click(sender As Object, e As EventArgs) Handles BT_stat_contenu.Click
        '--------------------------------------------------------------------------
        _LabelTitreGraphique.Onglet = RM.GetString("BT_stat_contenu_ClickMsg1")

        ' The title joins three parts, and only Onglet is set here. Regroupement and Ordonnée keep
        ' whatever values were last assigned to them.
        LB_TitreGraphique.Text = _LabelTitreGraphique.Onglet & " " & _LabelTitreGraphique.Regroupement & " " & _LabelTitreGraphique.Ordonnée

        Binding_Chart_Contenu(ParamètresChartContenu)
        With Chart_Contenu
            .BringToFront()
            .Visible = True
        End With

        Chart_Degust.Visible = False

        ' The date range, column and range controls are visible only for the tasting chart. They
        ' are hidden here, and BT_stat_consom_Click shows them again.
        CB_Plage.Visible = False
        CB_Colonnes.Visible = False
        DTP_MinDate.Visible = False
        DTP_MaxDate.Visible = False
        LB_Colonnes.Visible = False
        LB_DateMin.Visible = False
        LB_DateMax.Visible = False
        LB_PériodeAnalyse.Visible = False
        LB_Plage.Visible = False

        Panel4.BackColor = SystemColors.Control
        ' The title background tells the charts apart: green here, and dark red (192, 0, 0) for
        ' the tasting chart.
        LB_TitreGraphique.BackColor = Color.Green
        ' The min, max, total and mean status labels are shown only with the tasting chart.
        TSSL_Min.Visible = False
        TSSL_Max.Visible = False
        TSSL_Total.Visible = False
        TSSL_Mean.Visible = False

        For Each c As Control In Panel4.Controls
            ' The help keyword is set on each direct child of Panel4, not on nested controls, so
            ' help for them points at this chart's page.
            CHMFile.SetHelpKeyword(c, "html\StatistiquesContenu.htm")
        Next
    End Sub
    '--------------------------------------------------------------------------
    Private Sub BT_stat_consom_Click(sender As Object, e As EventArgs) Handles BT_stat_consom.Click
        '--------------------------------------------------------------------------
        _LabelTitreGraphique.Onglet = RM.GetString("BT_stat_consom_ClickMsg1")

        LB_TitreGraphique.Text = _LabelTitreGraphique.Onglet & " " & _LabelTitreGraphique.Regroupement & " " & _LabelTitreGraphique.Ordonnée

        Binding_Chart_Degust(ParamètresChartDegust)
        With Chart_Degust
            .BringToFront()
            .Visible = True
        End With

        Chart_Contenu.Visible = False

        ' These are the controls that BT_stat_contenu_Click hides.
        CB_Plage.Visible = True
        CB_Colonnes.Visible = True
        DTP_MinDate.Visible = True
        DTP_MaxDate.Visible = True
        LB_Colonnes.Visible = True
        LB_DateMin.Visible = True
        LB_DateMax.Visible = True
        LB_PériodeAnalyse.Visible = True
        LB_Plage.Visible = True

        Panel4.BackColor = SystemColors.Control
        LB_TitreGraphique.BackColor = Color.FromArgb(192, 0, 0)
        TSSL_Min.Visible = True
        TSSL_Max.Visible = True
        TSSL_Total.Visible = True
        TSSL_Mean.Visible = True

        For Each c As Control In Panel4.Controls
            ' The direct children of Panel4 are pointed at the tasting statistics help page.
            CHMFile.SetHelpKeyword(c, "html\StatistiquesDegustations.htm")
        Next
    End Sub
    '--------------------------------------------------------------------------
    Private Sub TSI_CopyChart_Click(sender As Object, e As EventArgs) Handles TSI_CopyChart.Click
        '--------------------------------------------------------------------------
        Dim c As Chart = Nothing
        '--------------------------------------------------------------------------
        If Chart_Contenu.Visible Then c = Chart_Contenu
        ' If both charts were visible, the tasting chart would be copied, because its test runs
        ' last.
        If Chart_Degust.Visible Then c = Chart_Degust

        Dim stream As New System.IO.MemoryStream
        ' The chart is saved as BMP into memory and then reloaded as a Bitmap. The stream is not
        ' closed, since a Bitmap built from a stream needs that stream for its lifetime.
        c.SaveImage(stream, System.Drawing.Imaging.ImageFormat.Bmp)
        Dim bitmap As New Bitmap(stream)
        ' SetDataObject without the copy flag keeps the image on the clipboard only while the
        ' application is running.
        System.Windows.Forms.Clipboard.SetDataObject(bitmap)
    End Sub
    '--------------------------------------------------------------------------
    Private Sub BT_stat_contenu_CheckedChanged(sender As Object, e As EventArgs) Handles BT_stat_contenu.CheckedChanged
        '--------------------------------------------------------------------------
        BT_stat_consom.Checked = Not BT_stat_contenu.Checked
        ' This gives the two statistics buttons the same mutual exclusion as BT_Contenu and
        ' BT_HistoriqueDégustations: the checked one ends disabled.
        BT_stat_consom.Enabled = BT_stat_contenu.Checked
    End Sub
    '--------------------------------------------------------------------------
    Private Sub BT_stat_consom_CheckedChanged(sender As Object, e As EventArgs) Handles BT_stat_consom.CheckedChanged
        '--------------------------------------------------------------------------
        BT_stat_contenu.Checked = Not BT_stat_consom.Checked
        ' This mirrors BT_stat_contenu_CheckedChanged. One round settles the pair because an
        ' unchanged Checked value raises no event.
        BT_stat_contenu.Enabled = BT_stat_consom.Checked
    End Sub
End Class
