Option Compare Text

Partial Public Class FORM_Référence
    Inherits System.Windows.Forms.Form

    ' Gestion du multilangage
    ' num ordre du champ selectionné
    ' N° du champ actuellement sélectionné


    Private Sub FORM_Référence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialise la valeur de sortie
        Init.ReferenceSaved = 0
        ' Initialisation de la ressource pour le langage
        RM = New System.Resources.ResourceManager(Application.ProductName & ".Lang", GetType(FORM_Référence).Assembly)
        Try
            ' ---------------------------------------------
            ' Chargement des tables dans le DataSet
            ' ---------------------------------------------
            ta_Couleurs.Connection.ConnectionString = Init.strDatabaseCon
            ta_Appellations.Connection.ConnectionString = Init.strDatabaseCon
            ta_Regions.Connection.ConnectionString = Init.strDatabaseCon
            ta_Vins.Connection.ConnectionString = Init.strDatabaseCon
            ta_Pays.Connection.ConnectionString = Init.strDatabaseCon
            ta_References.Connection.ConnectionString = Init.strDatabaseCon
            ta_Format.Connection.ConnectionString = Init.strDatabaseCon
            ta_RefCep.Connection.ConnectionString = Init.strDatabaseCon
            ta_Cepages.Connection.ConnectionString = Init.strDatabaseCon

            Me.ta_Couleurs.Fill(CaveDataSet.dt_Couleurs)
            Me.ta_Appellations.Fill(CaveDataSet.dt_Appellations)
            Me.ta_Regions.Fill(CaveDataSet.dt_Regions)
            Me.ta_Vins.Fill(CaveDataSet.dt_Vins)
            Me.ta_Pays.Fill(CaveDataSet.dt_Pays)
            Me.ta_References.Fill(CaveDataSet.dt_References)
            Me.ta_Format.Fill(CaveDataSet.dt_Format)
            ' The grape names are loaded before the grape rows: Mono's grid throws on a row whose
            ' grape is not yet in the list, and the remaining tables would then stay empty.
            Me.ta_Cepages.Fill(CaveDataSet.dt_Cepages)
            ' The grape grid is bound again once its rows are loaded and filtered (end of Load):
            ' Mono's grid does not follow a refill or a new filter.
            DG_Cepages.DataSource = Nothing
            Me.ta_RefCep.Fill(CaveDataSet.dt_RefCep)

        Catch ex As Exception

        Finally
            ' This block sits in Finally, so the form is filled in even when loading a table
            ' throws.
            Try

                ' A placeholder entry is added to both lists so a reference can have no region or
                ' no appellation.
                Util.InsertValueInBindingSource(RM.GetString("strVide"), "Region", bs_Regions)
                Util.InsertValueInBindingSource(RM.GetString("strVide"), "Appellation", bs_Appellations)

                ' ---------------------------------------------
                ' Recherche la ligne de vin active
                ' ---------------------------------------------
                Dim RowVin As DataRow = Nothing
                Dim tbl As DataTable = Me.CaveDataSet.dt_Vins
                Dim KeyVin As String = Me.Tag.ToString
                ' Every mode key starts with a six-character prefix: "Update" edits the reference
                ' of the main grid's current row, "AddRef" adds a reference to that row's wine,
                ' and "N_vin=<id>" adds one to the wine given by id. Under Option Compare Text
                ' these Case tests ignore case.
                Select Case Microsoft.VisualBasic.Left(KeyVin, 6)
                    Case "Update", "AddRef"
                        ' Update and AddRef both need a current row in the main cellar grid,
                        ' because the wine id is read from it.
                        RowVin = tbl.Rows.Find(Init.f.DG_CaveListeContenu.CurrentRow.Cells("N_vin").Value)
                    Case "N_vin="
                        Dim idx As Integer = KeyVin.IndexOf("=") + 1
                        ' For "N_vin=42", idx is 6 and Substring gives "42".
                        RowVin = tbl.Rows.Find(CInt(KeyVin.Substring(idx)))
                End Select
                ' ---------------------------------------------
                ' Affiche les informations du vin
                ' ---------------------------------------------
                TXT_Domaine.Text = RowVin("Domaine")
                TXT_Proprio.Text = RowVin("Proprio")
                CB_Pays.Text = Me.CaveDataSet.dt_Pays.Rows.Find(RowVin("N_pays"))("Pays")
                ' Complements may hold RTF or plain text. Assigning non-RTF text to Rtf throws, so
                ' the text is shown as plain instead.
                Try
                    TXT_Complements.Rtf = Util.Coalesce(RowVin("Complements"), "")
                Catch
                    TXT_Complements.Text = Util.Coalesce(RowVin("Complements"), "")
                End Try

                ' -------------------------------
                ' Applique un filtre sur les régions à afficher
                ' en fonction du pays associé
                ' -------------------------------
                bs_Regions.Filter = "N_pays = " & CB_Pays.SelectedValue & " or Region = '" & RM.GetString("strVide") & "'"


                ' ---------------------------------------------
                ' Affiche les informations de la réference
                ' ---------------------------------------------
                Select Case Microsoft.VisualBasic.Left(KeyVin, 6)
                    Case "Update"
                        BT_OK.Text = RM.GetString("BT_OK_Reference")
                        BT_Annuler.Text = RM.GetString("BT_Annuler_Reference")

                        ' An empty region cell falls back to the placeholder name, so the lookup
                        ' below finds the placeholder row inserted at the top of the display
                        ' block.
                        Dim strRegion As String = Util.Coalesce(Init.f.DG_CaveListeContenu.CurrentRow.Cells("Région").Value, RM.GetString("strVide"))
                        ' The grid shows the region name, not its id, so the id is looked up by
                        ' name. Doubling the apostrophe keeps a name such as one with "d'" valid
                        ' in the filter expression. If no row matches, indexing (0) throws and the
                        ' catch below shows the exception.
                        iRegion = Me.CaveDataSet.dt_Regions.Select("Region = '" & strRegion.Replace("'", "''") & "'")(0)("N_region")

                        iSelectedRegion = iRegion
                        LIST_Regions.SelectedValue = iRegion
                        TXT_Region.Text = LIST_Regions.Text

                        Dim strAppellation As String = Util.Coalesce(Init.f.DG_CaveListeContenu.CurrentRow.Cells("Appellation").Value, RM.GetString("strVide"))
                        ' Same lookup as the region, by name with quotes doubled.
                        iAppellation = Me.CaveDataSet.dt_Appellations.Select("Appellation = '" & strAppellation.Replace("'", "''") & "'")(0)("N_appellation")

                        iSelectedAppellation = iAppellation
                        LIST_Appellations.SelectedValue = iAppellation
                        TXT_Appellation.Text = LIST_Appellations.Text

                        CB_Couleur.Text = Init.f.DG_CaveListeContenu.CurrentRow.Cells("Couleur").Value
                        TXT_Cuvee.Text = Util.Coalesce(Init.f.DG_CaveListeContenu.CurrentRow.Cells("Cuvee").Value, "")
                        TXT_Millesime.Text = Util.Coalesce(Init.f.DG_CaveListeContenu.CurrentRow.Cells("Millesime").Value, "")
                        CB_Format.Text = Util.Coalesce(Init.f.DG_CaveListeContenu.CurrentRow.Cells("Format").Value, "")
                        TXT_Apogee.Text = Util.Coalesce(Init.f.DG_CaveListeContenu.CurrentRow.Cells("Apogee").Value, "")

                        ' A new grape row starts inside the filter: under Mono a row the filter hides
                        ' makes the grid add rows without end (stack overflow).
                        CaveDataSet.dt_RefCep.N_refColumn.DefaultValue = Init.f.DG_CaveListeContenu.CurrentRow.Cells("N_ref").Value
                        'Filtre les cépages de la référence en cours de modification
                        bs_RefCep.Filter = "N_ref = " & Init.f.DG_CaveListeContenu.CurrentRow.Cells("N_ref").Value

                    Case "AddRef", "N_vin="
                        ' -1 marks that no region or appellation is chosen yet.
                        iRegion = -1
                        iSelectedRegion = iRegion
                        iAppellation = -1
                        iSelectedAppellation = -1

                        BT_OK.Text = RM.GetString("BT_Ajouter_Reference")
                        BT_Annuler.Text = RM.GetString("BT_Fermer_Reference")

                        LIST_Regions.SelectedIndex = 0
                        TXT_Region.Clear()
                        TXT_Appellation.Clear()
                        CB_Couleur.SelectedIndex = -1
                        TXT_Cuvee.Clear()
                        TXT_Millesime.Clear()
                        ' The format can be typed freely, so its text is cleared rather than only
                        ' its selection.
                        CB_Format.Text = Nothing
                        TXT_Apogee.Clear()

                        ' Aucun cépage
                        CaveDataSet.dt_RefCep.N_refColumn.DefaultValue = 0
                        bs_RefCep.Filter = "N_ref = 0"

                End Select
                DG_Cepages.DataSource = bs_RefCep

            Catch ex As Exception
                MessageBox.Show(ex.ToString, "FORM_Référence_Load")
            Finally
                BT_Annuler.Select()
            End Try
        End Try
    End Sub

    Private Sub FORM_Référence_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed on close, so an instance cannot be shown a second time. The disposal
        ' is posted, so it runs once ShowDialog has returned: Mono's modal loop never ends for a
        ' form disposed inside it.
        Me.BeginInvoke(New MethodInvoker(AddressOf Dispose))
    End Sub

    Private Sub BT_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Annuler.Click
        ' --------------------------------------------------
        ' Une référence a été créée ? Délétion de la bouteille
        ' --------------------------------------------------
        Dim KeyVin As String = Me.Tag.ToString
        Dim bfound = Microsoft.VisualBasic.Left(KeyVin, 6) = "N_vin="
        ' ReferenceSaved is 0 from Load and becomes 1 once a reference is stored. The prompt only
        ' appears when the form was opened for a wine passed by id and nothing was saved for it.
        If Init.ReferenceSaved <> 1 And bfound Then
            If MessageBox.Show(RM.GetString("BT_Annuler_ClickMsg1"), RM.GetString("BT_Annuler_ClickMsg2"), _
                MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            Else
                ' Value 2 records that the user agreed to close without any saved reference.
                Init.ReferenceSaved = 2
            End If

        End If

        ' Load and OK both read the mode from Tag, so it is cleared once the form is left.
        Me.Tag = Nothing
        ErrorProvider1.Dispose()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub TXT_Region_Appellation_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Region.GotFocus, TXT_Appellation.GotFocus
        ' The name is read late-bound from sender, so one handler serves both text boxes.
        Select Case sender.name ' Infobulle
            Case "TXT_Region"
                InfoBulle.Show(RM.GetString("TXT_RegionInfobulle"), sender)
            Case "TXT_Appellation"
                InfoBulle.Show(RM.GetString("TXT_AppellationInfobulle"), sender)
        End Select
    End Sub

    Private Sub Année_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_Apogee.KeyPress, TXT_Millesime.KeyPress
        Dim key As Char = e.KeyChar

        ' Verifie si la clé entrée est bien un chiffre 0-9
        ' ou une touche de controle (backspace, del, flèches,...)
        If Not (Char.IsDigit(key) Or Char.IsControl(key)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub BT_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OK.Click
        If IsReferenceValid() Then
            Try
                ' On compacte la table si besoin pour remplir les trous dans la numérotation
                Util.CompacteTable("t_References", "N_ref")

                ' ------------------------------
                ' Préparation des informations du vin a enregistrer
                ' ------------------------------
                Dim RowReference As DataRow = Nothing
                Dim tbl As DataTable = Me.CaveDataSet.dt_References
                Dim ReferenceActive As Integer

                Dim KeyVin As String = Me.Tag.ToString

                Select Case Microsoft.VisualBasic.Left(KeyVin, 6)
                    Case "Update"
                        ' Modification de la reference
                        ReferenceActive = Init.f.DG_CaveListeContenu.CurrentRow.Cells("N_ref").Value
                        RowReference = tbl.Rows.Find(ReferenceActive)
                    Case "AddRef"
                        ' Creation d'une reference
                        RowReference = tbl.NewRow
                        RowReference("N_vin") = Init.f.DG_CaveListeContenu.CurrentRow.Cells("N_vin").Value
                    Case "N_vin="
                        ' Creation d'une reference
                        RowReference = tbl.NewRow
                        Dim idx As Integer = KeyVin.IndexOf("=") + 1
                        RowReference("N_vin") = CInt(KeyVin.Substring(idx))
                End Select


                ' An empty box or the placeholder name is stored as NULL. Otherwise the id of the
                ' region whose name equals the text is used, compared without case under Option
                ' Compare Text. If no name matches, indexing (0) throws and the catch at the end
                ' shows the exception.
                RowReference("N_region") = If(TXT_Region.Text = "" Or TXT_Region.Text = RM.GetString("strVide"), DBNull.Value, CInt((From Rows In CaveDataSet.dt_Regions Where Rows._Region = TXT_Region.Text Select Rows.N_region)(0)))

                ' Same rule as the region: blank or placeholder gives NULL, otherwise the id of
                ' the matching name.
                RowReference("N_appellation") = If(TXT_Appellation.Text = "" Or TXT_Appellation.Text = RM.GetString("strVide"), DBNull.Value, CInt((From Rows In CaveDataSet.dt_Appellations Where Rows.Appellation = TXT_Appellation.Text Select Rows.N_appellation)(0)))

                RowReference("N_Couleur") = CInt(CB_Couleur.SelectedValue)
                RowReference("Cuvee") = TXT_Cuvee.Text
                RowReference("Millesime") = If(TXT_Millesime.Text = "", DBNull.Value, CInt(TXT_Millesime.Text))
                RowReference("Format") = CB_Format.Text
                RowReference("Apogee") = If(TXT_Apogee.Text = "", DBNull.Value, CInt(TXT_Apogee.Text))

                ' -----------------------------
                ' Ajout de la référence a la table dt_References
                ' -----------------------------
                Select Case Microsoft.VisualBasic.Left(KeyVin, 6)
                    Case "Update"
                        ' -----------------------------
                        ' Mise a jour dans la base
                        ' -----------------------------
                        ta_References.Update(CType(tbl, Obvenix.CaveDataSet.dt_ReferencesDataTable))

                        Me.Tag = Nothing
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    Case "AddRef", "N_vin="
                        ' -----------------------------
                        ' Ajout de l'enregistrement
                        ' -----------------------------
                        tbl.Rows.Add(RowReference)

                        ' -----------------------------
                        ' Enregistrement dans la base
                        ' -----------------------------
                        ta_References.Update(CType(tbl, Obvenix.CaveDataSet.dt_ReferencesDataTable))
                        ' Recharge la table des références pour obtenir l'id assigné à l'enreg
                        ta_References.Fill(CaveDataSet.dt_References)

                        ' The reload brings back the id the database assigned, and the new
                        ' reference is taken to be the last row of the refilled table.
                        ReferenceActive = tbl.Rows(tbl.Rows.Count - 1)("N_ref")

                        ' Enregistre la Référence dans la boite d'achat
                        FORM_Achat.Tag = ReferenceActive

                        ' ------------------------------------------------
                        ' Confirme l'enregistrement dans la table
                        '-------------------------------------------------
                        LB_EnregistrementConfirmé.Visible = True
                        ' Sleep blocks the UI thread, so without this Refresh the label would be
                        ' hidden again before it was ever painted.
                        LB_EnregistrementConfirmé.Refresh()
                        ' use the sleep method to set time interval. Time is in milliseconds. (1 s = 1000 ms) 
                        System.Threading.Thread.Sleep(500) ' 0.5 s
                        LB_EnregistrementConfirmé.Visible = False

                        ' On signale que la reférence a été créée (pour éviter la supression de la bouteille en cas d'annulation)
                        Init.ReferenceSaved = 1

                        'Chargement  de la boite de dialogue de l'achat
                        FORM_Achat.ShowDialog()

                        ' The fields are cleared after the purchase so another reference can be
                        ' entered for the same wine.
                        TXT_Region.Clear()
                        TXT_Appellation.Clear()
                        ' Mono's box sets its list's position to the cleared selection (-1), which the
                        ' list takes as 0, and then shows the item there; a list already at 0 (as in
                        ' Load) does not move, so both lists are put there first.
                        bs_Couleurs.Position = 0
                        bs_Format.Position = 0
                        CB_Couleur.SelectedIndex = -1
                        TXT_Cuvee.Clear()
                        TXT_Millesime.Clear()
                        CB_Format.Text = Nothing
                        TXT_Apogee.Clear()


                        ' ------------------------
                        ' On vérifie si l'achat a été enregistré
                        ' ------------------------
                        If Init.AchatSaved = 2 Then

                            Dim RowReferenceToDelete As DataRow = tbl.Rows.Find(ReferenceActive)
                            Dim idxVinToDelete As Integer = RowReferenceToDelete("N_vin")
                            RowReferenceToDelete.Delete()

                            ' The count is taken after Delete but before Update. DataTable.Select
                            ' skips rows marked deleted, so this is the number of other references
                            ' still held by the wine; 0 means the wine has none left.
                            Dim TauxOccupationVin As Integer = tbl.Select("N_vin = " & idxVinToDelete).Count


                            ' Enregistre la modif dans la table
                            ta_References.Update(CType(tbl, Obvenix.CaveDataSet.dt_ReferencesDataTable))

                            ' Refresh de la table
                            ta_References.Fill(CType(tbl, Obvenix.CaveDataSet.dt_ReferencesDataTable))

                            'Supprime le vin s'il ne contient plus de références
                            If TauxOccupationVin = 0 Then

                                MessageBox.Show(RM.GetString("BT_OK_Click1"), RM.GetString("BT_OK_Click2"), MessageBoxButtons.OK, MessageBoxIcon.Information)

                                ' Vin ne contient plus de ref, suppression du vin
                                Dim tblv = CaveDataSet.dt_Vins
                                Dim RowVinToDelete As DataRow = tblv.Rows.Find(idxVinToDelete)
                                RowVinToDelete.Delete()

                                ' Enregistre la modif dans la table
                                ta_Vins.Update(CType(tblv, Obvenix.CaveDataSet.dt_VinsDataTable))
                                ' Refresh de la table
                                ta_Vins.Fill(CType(tblv, Obvenix.CaveDataSet.dt_VinsDataTable))
                                Me.Tag = Nothing


                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                FORM_Vin.BT_Annuler.PerformClick()
                            End If
                        End If
                End Select

                ' -------------------------------
                ' Enregistrement des cépages de la référence sélectionnée
                ' -------------------------------
                Dim conn As New SQLite.SQLiteConnection(Init.strDatabaseCon)
                Dim cmd As SQLite.SQLiteCommand = Nothing

                conn.Open()

                ' Suppression des cépages liés a cette référence
                Dim sql As String = "DELETE FROM t_RefCep WHERE N_ref=@ReferenceActive"
                cmd = New SQLite.SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@ReferenceActive", ReferenceActive)
                cmd.ExecuteNonQuery()

                ' Reinsertion des cépages
                ' The rows are read from the grid's source: Mono's grid may not show the stored ones.
                For Each row As DataRowView In bs_RefCep
                    ' Rows with no grape are skipped (the empty rows Mono's grid adds).
                    If Not IsDBNull(row("N_cep")) Then
                        sql = "INSERT INTO t_RefCep (N_ref, N_cep, TauxCep) VALUES (@ReferenceActive, @N_cep, @TauxCep)"
                        cmd = New SQLite.SQLiteCommand(sql, conn)
                        With cmd.Parameters
                            .AddWithValue("@ReferenceActive", ReferenceActive)
                            .AddWithValue("@N_cep", row("N_cep"))
                            .AddWithValue("@TauxCep", row("TauxCep"))
                        End With
                        cmd.ExecuteNonQuery()
                    End If
                Next

                cmd.Dispose()
                conn.Close()

                ' On efface les cépages dans la grid
                ' They are removed from the grid's source, the grid unbound: Mono's grid would remove
                ' only its own rows. Once its new row was edited, Mono's grid bound again shows no new
                ' row; it then gets an empty grape row, added while it is unbound. The row check is
                ' detached meanwhile, so unbinding and binding again do not raise it.
                RemoveHandler DG_Cepages.RowValidating, AddressOf DG_Cepages_RowValidating
                DG_Cepages.DataSource = Nothing
                Do While bs_RefCep.Count > 0
                    bs_RefCep.RemoveAt(0)
                Loop
                DG_Cepages.DataSource = bs_RefCep
                If DG_Cepages.Rows.Count = 0 Then
                    DG_Cepages.DataSource = Nothing
                    bs_RefCep.AddNew()
                    bs_RefCep.EndEdit()
                    DG_Cepages.DataSource = bs_RefCep
                End If
                AddHandler DG_Cepages.RowValidating, AddressOf DG_Cepages_RowValidating

            Catch ex As Exception
                MessageBox.Show(ex.ToString, "BT_OK_Click")
            End Try
        End If
    End Sub

End Class
