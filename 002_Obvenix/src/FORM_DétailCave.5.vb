' Keeps the purchase and tasting panes in step with the row chosen in one of two parent grids: the
' cellar contents list or the tasting list. It also runs the edit cycle of a tasting. Focusing a
' detail field or pressing add starts an edit and locks navigation through
' AllowLeaveVinsConsommés(False). Save checks the resulting stock, writes the row with SQLite,
' refills the data tables and unlocks; cancel refills and unlocks. Tab_Livredecave.Tag tells every
' method which parent grid is active. _IsNewDegust chooses between INSERT and UPDATE, and
' _QtéConsomméeBeforeChange carries the old quantity into the stock check. The evaluation limit on
' wines is checked here too.
Option Compare Text

Imports System.Data.SQLite

Partial Public Class FORM_DétailCave
    Inherits Form

#Region "    Méthodes "

    ''' <summary>
    ''' Filters the child binding sources from the parent row at RowIndex, then recomputes which
    ''' buttons and menu items are enabled. BN is set to the binding source of whichever parent grid
    ''' was passed, and the Finally block uses its count.
    ''' </summary>
    Private Sub MAJ_DTGenfants(DTGparent As DataGridView, RowIndex As Integer)

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod().Name)

        Dim BN As BindingSource = Nothing
        Dim N_vin As Integer
        Dim N_ref As Integer

        Try

            ' Back to the first tasting before the filter: Mono's CurrencyManager keeps a later
            ' position past the end of the filtered list, and setting Position then throws.
            CurMa_VinsConsommés.Position = 0

            ' Select Case True compares each case by reference identity, and the first grid that
            ' matches decides which columns are read.
            Select Case True
                Case DTGparent Is DG_CaveListeContenu
                    BN = bs_CaveListeContenu
                    N_ref = DTGparent.Rows(RowIndex).Cells("N_ref").Value
                    N_vin = DTGparent.Rows(RowIndex).Cells("N_vin").Value

                    ' For example, a reference 42 gives the filter "N_ref = 42", so every tasting
                    ' of that reference is kept.
                    bs_VinsConsom.Filter = "N_ref = " & N_ref

                Case DTGparent Is DG_ListeDegust
                    BN = bs_ListeDegust
                    ' In the tasting list, N_ref holds the row's tasting number, so the filter
                    ' keeps the row's own tasting rather than all tastings of the reference.
                    N_ref = DTGparent.Rows(RowIndex).Cells("N_consom").Value
                    N_vin = DTGparent.Rows(RowIndex).Cells("N_vin2").Value

                    bs_VinsConsom.Filter = "N_consom = " & N_ref
            End Select

            ' Set again after the new filter so the detail fields bind to the first remaining
            ' tasting.
            CurMa_VinsConsommés.Position = 0

            'Libellés achats
            If DTGparent Is DG_CaveListeContenu Then

                ' The handler is detached while the purchases are refiltered, so the row change
                ' this causes does not run the purchase row validation.
                RemoveHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating
                ' A new purchase still pending is dropped first: the refilter would keep it.
                If _IsNewAchat Then bs_VinsAchat.CancelEdit() : _IsNewAchat = False
                bs_VinsAchat.Filter = "N_ref = " & N_ref
                AddHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating

                ' No purchase row is left selected after the refilter.
                DG_HistoriqueAchats.ClearSelection()
            End If


        Catch ex As Exception

            ' Without a current row the filters are cleared instead of left showing stale data.
            If DTGparent.CurrentRow Is Nothing Then
                If DTGparent Is DG_CaveListeContenu Then
                    bs_VinsAchat.Filter = False
                End If

                bs_VinsConsom.Filter = False
            End If

        Finally

            ' Runs whether or not the filtering failed, so the fields and buttons always reflect
            ' the current counts.
            MAJ_ChampsSansDégustation()

            'visibilité du bouton supprimer achat
            BN_VinsAchat_DeleteItem.Enabled = (bs_VinsAchat.Count > 1) 'tjs au moins une ligne à la cave
            ' Deleting a tasting needs at least one tasting in the filtered list.
            BN_VinsConsommés_DeleteItem.Enabled = (bs_VinsConsom.Count <> 0)

            'visibilité des boutons ajout : existence d'au moins une référence
            BN_VinsAchat.AddNewItem.Enabled = (bs_CaveListeContenu.Count <> 0)
            ' Adding a purchase depends on the cellar list whatever the parent grid, while adding
            ' a tasting depends on the parent's own list.
            BN_VinsConsommés_AddNewItem.Enabled = (BN.Count <> 0)

            'visibilité des menus
            TSI_ModifierReference.Enabled = (BN.Count <> 0)
            TSI_AjouterReference.Enabled = (BN.Count <> 0)

            ' Or evaluates both sides. A count of 1 means this row is the wine's only reference,
            ' so deleting it is refused and the tooltip says why. With two rows for the same
            ' N_vin, the count is 2 and the item is enabled.
            If BN.Count = 0 Or CaveDataSet.dt_CaveListeContenu.Select("N_vin = " & N_vin).Count = 1 Then
                TSI_SupprimerReference.Enabled = False
                TSI_SupprimerReference.ToolTipText = RM.GetString("TSI_SupprimerReferenceToolTipText1")
            Else
                TSI_SupprimerReference.Enabled = True
                TSI_SupprimerReference.ToolTipText = Nothing
            End If

            TSI_ModifierVin.Enabled = (BN.Count <> 0)
            TSI_SupprimerVin.Enabled = (BN.Count <> 0)

        End Try

    End Sub

    ''' <summary>
    ''' Without a tasting the detail fields are cleared (today's date, quantity 0) instead of left
    ''' showing stale data: Mono's bindings push nothing from an empty list.
    ''' </summary>
    Private Sub MAJ_ChampsSansDégustation()
        ' The fields are only reset when the filtered list holds no tasting at all.
        If bs_VinsConsom.Count <> 0 Then Return
        DTP_DateDégustation.Value = Date.Today
        TXT_Mets.Text = Nothing
        TXT_Invités.Text = Nothing
        TXT_NotesDégustation.Text = Nothing
        NUM_QtéConsommée.Value = 0
        SR_Rating.Value = 0
        SR_Accord.Value = 0
    End Sub

    ''' <summary>
    ''' Refills dt_Vins from the database and reports whether it holds no wine. On any error the
    ''' exception is shown and False is returned, so a failed read counts as "not empty".
    ''' </summary>
    Private Function IsDBempty() As Boolean

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod().Name)

        Try

            ta_Vins.Fill(CaveDataSet.dt_Vins)

            Dim dr1 As DataRow = Nothing
            With CaveDataSet.dt_Vins
                Return (.Rows.Count = 0)
            End With

        Catch ex As Exception

            MessageBox.Show(ex.ToString, "IsDBempty")
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Called once per run on activation: an unregistered copy is told that it is the evaluation
    ''' version (limited to 10 wines, see AllowAddWine). A registered copy says nothing.
    ''' </summary>
    Private Sub VerifierLicence()

        Dim sErrMsg As String = Nothing

        With LM
            .sLogiciel = "Obvenix"
            If .bVersionEnregistree(XMLfullpath, sErrMsg) = False Then
                MessageBox.Show(RM.GetString("VerifierLicence1"), RM.GetString("VerifierLicence2"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End With

    End Sub

    ''' <summary>
    ''' A registered copy may always add a wine, with no message. Otherwise dt_Vins is refilled and
    ''' counted. At 10 wines or more the add is refused; below that the user is told how many remain
    ''' and the add is allowed. If the refill throws, the message is shown and the function ends
    ''' with the Boolean default False.
    ''' </summary>
    Private Function AllowAddWine() As Boolean

        Dim bAjout As Boolean = False
        Dim sErrMsg As String = Nothing

        With LM
            .sLogiciel = "Obvenix"
            If .bVersionEnregistree(XMLfullpath, sErrMsg) = True Then
                bAjout = True
                Return bAjout
            End If
        End With


        Try

            ta_Vins.Fill(CaveDataSet.dt_Vins)

            Dim dr1 As DataRow = Nothing
            With CaveDataSet.dt_Vins
                If .Rows.Count >= 10 Then

                    MessageBox.Show(RM.GetString("AllowAddWine1"), RM.GetString("AllowAddWine2"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Return False

                End If

                ' For example, 7 wines give 10 - 7 = 3 remaining additions.
                Dim iRestantDispo As Integer = 10 - .Rows.Count

                MessageBox.Show(RM.GetString("AllowAddWine3") & " " & iRestantDispo & " " & RM.GetString("AllowAddWine4"), RM.GetString("AllowAddWine2"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True

            End With

        Catch ex As Exception

            MessageBox.Show(ex.ToString, "AllowAddWine")

        End Try

    End Function

#End Region

#Region "Vins consommés"

    ''' <summary>
    ''' Focusing any tasting field while not initialising starts an edit. If no tasting exists yet,
    ''' one is created through the add button's handler. That handler sets _IsNewDegust, so the
    ''' block below is skipped for new tastings.
    ''' </summary>
    Private Sub ChampsVinsConsommés_GotFocus(sender As Object, e As EventArgs) Handles TXT_Invités.GotFocus, TXT_Mets.GotFocus, TXT_NotesDégustation.GotFocus, NUM_QtéConsommée.GotFocus, DTP_DateDégustation.GotFocus, SR_Rating.GotFocus, SR_Accord.GotFocus

        If Not _init Then

            ' Detached from the control that got focus, so moving between fields does not restart
            ' the edit. Save and cancel attach the handler again to each control of the detail
            ' panel.
            RemoveHandler DirectCast(sender, Control).GotFocus, AddressOf ChampsVinsConsommés_GotFocus

            If bs_VinsConsom.Count = 0 Then
                BN_VinsConsommés_AddNewItem_Click(BN_VinsConsommés_AddNewItem, New EventArgs)
            End If

            If Not _IsNewDegust Then

                ' The stock check adds this back. For example, a tasting of 2 bottles edited to 3
                ' only takes 1 more bottle from the stock.
                _QtéConsomméeBeforeChange = NUM_QtéConsommée.Value

                'Visibilité des boutons navigation
                BN_VinsConsommés_MoveFirstItem.Enabled = False
                BN_VinsConsommés_MovePreviousItem.Enabled = False
                BN_VinsConsommés_MoveNextItem.Enabled = False
                BN_VinsConsommés_MoveLastItem.Enabled = False

                BN_VinsConsommés_AddNewItem.Enabled = False
                BN_VinsConsommés_Enregistrer.Enabled = True
                BN_VinsConsommés_DeleteItem.Enabled = False
                BN_VinsConsommés_Annuler.Enabled = True
                ' This marker is shown only when an existing tasting is being edited; add hides
                ' it.
                BN_VinsConsommés_ModifEnCours.Visible = True

                'verreouillage navigation
                AllowLeaveVinsConsommés(False)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles the detail panel. When the splitter sits exactly 25 pixels above the bottom, the
    ''' panel is counted as collapsed and its minimum size becomes 317; otherwise it goes back to
    ''' 25. In both cases the splitter is pushed down toward Me.Height. For example, a height of 500
    ''' with a splitter width of 4 counts as collapsed at distance 471.
    ''' </summary>
    Private Sub LB_DétailDégustations_Click(sender As Object, e As EventArgs) Handles LB_DétailDégustations.Click

        If SplitContainer2.SplitterDistance = SplitContainer2.Height - SplitContainer2.SplitterWidth - 25 Then
            SplitContainer2.Panel2MinSize = 317
            SplitContainer2.SplitterDistance = Me.Height
        Else
            SplitContainer2.Panel2MinSize = 25
            SplitContainer2.SplitterDistance = Me.Height
        End If

    End Sub

#End Region

#Region "    Vins consommés "

    Private Sub BN_VinsConsommés_AddNewItem_Click(sender As Object, e As EventArgs) Handles BN_VinsConsommés_AddNewItem.Click

        ' Save will insert rather than update while this is set, and the GotFocus handler skips
        ' its edit-of-existing setup.
        _IsNewDegust = True
        ' A new tasting has no earlier quantity to add back to the stock.
        _QtéConsomméeBeforeChange = 0

        'Création de l'enregistrement
        Dim drv As DataRowView = bs_VinsConsom.AddNew()

        'initialisation des contrôles
        ' The new row holds the date, quantity and stars, which Mono's bindings cannot show empty,
        ' and the controls are moved to it: Mono's BindingSource stays on the previous row. When the
        ' new row is the first, the position does not change, so the controls are refreshed from
        ' the currency manager (Mono passes a reset item on only in its own edit state, which a
        ' move of the navigator ends).
        drv("DateDegust") = Date.Today.ToString("yyyy-MM-dd 00:00:00")
        drv("QteConsom") = 0
        drv("Accord") = 0
        drv("Rating") = 0
        bs_VinsConsom.Position = bs_VinsConsom.IndexOf(drv)
        CurMa_VinsConsommés.Refresh()

        'Visibilité des boutons navigation
        BN_VinsConsommés_MoveFirstItem.Enabled = False
        BN_VinsConsommés_MovePreviousItem.Enabled = False
        BN_VinsConsommés_MoveNextItem.Enabled = False
        BN_VinsConsommés_MoveLastItem.Enabled = False
        BN_VinsConsommés_AddNewItem.Enabled = False
        BN_VinsConsommés_Enregistrer.Enabled = True
        BN_VinsConsommés_DeleteItem.Enabled = False
        BN_VinsConsommés_Annuler.Enabled = True
        ' The "edit in progress" marker is kept for edits of existing tastings.
        BN_VinsConsommés_ModifEnCours.Visible = False

        'verreouillage navigation
        AllowLeaveVinsConsommés(False)
        ' The quantity takes the focus (Mono leaves it on the greyed grid, whose keys would still move
        ' the list), its text selected so that a number typed replaces it; a field whose focus started
        ' the tasting keeps it.
        If Not New Control() {TXT_Invités, TXT_Mets, TXT_NotesDégustation, DTP_DateDégustation, SR_Rating, SR_Accord}.Any(Function(c) c.ContainsFocus) Then
            NUM_QtéConsommée.Select()
            NUM_QtéConsommée.Select(0, NUM_QtéConsommée.Text.Length)
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, deletes the current tasting from t_VinsConsom by its N_consom. It then
    ''' refills the tables and the parent grid. Cancel in the dialog does nothing.
    ''' </summary>
    Private Sub BN_VinsConsommés_DeleteItem_Click(sender As Object, e As EventArgs) Handles BN_VinsConsommés_DeleteItem.Click

        If MessageBox.Show(RM.GetString("BN_VinsConsommés_DeleteItem_ClickMsg1") & ControlChars.Lf & RM.GetString("BN_VinsConsommés_DeleteItem_ClickMsg2") & ControlChars.Cr & RM.GetString("BN_VinsConsommés_DeleteItem_ClickMsg3"), RM.GetString("BN_VinsConsommés_DeleteItem_ClickMsg4"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then

        Else

            Dim dgv As DataGridView = CType(Tab_Livredecave.Tag, DataGridView)
            ' The first cell of the parent's current row is captured before the tables are
            ' refilled and then given to MAJ_SourceDTG.
            Dim indRow As Integer = dgv.CurrentRow.Cells(0).Value
            Dim consomDB As New SQLiteConnection(strDatabaseCon)
            Dim sSQL As String = "DELETE FROM t_VinsConsom WHERE N_consom = @Nconsom"
            Dim sc As SQLiteCommand

            consomDB.Open()
            sc = New SQLiteCommand(sSQL, consomDB)

            Try
                With sc.Parameters
                    ' The key comes from the tasting at the binding source's current position, not
                    ' from the parent grid.
                    .AddWithValue("@Nconsom", CType(bs_VinsConsom.Item(bs_VinsConsom.Position), DataRowView)("N_consom"))
                End With

                sc.ExecuteNonQuery()
                sc.Dispose()

                'màj de la dataGrid contenant la liste des vins consommés
                ta_VinsConsom.Fill(CaveDataSet.dt_VinsConsom)

                Select Case True
                    Case dgv Is DG_CaveListeContenu
                        Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
                        Fill_DataTable(CaveDataSet, "r_ListeDegust", "dt_ListeDegust")

                        MAJ_SourceDTG(CritèresCaveListeContenu, indRow)

                        MAJ_TXT_NB(CritèresCaveListeContenu)
                        MAJ_TXT_Valeur(CritèresCaveListeContenu)


                    Case dgv Is DG_ListeDegust
                        Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
                        Fill_DataTable(CaveDataSet, "r_ListeDegust", "dt_ListeDegust")

                        ' The combo texts are saved before the dish and guest lists are refilled
                        ' and their two extra entries inserted, then put back afterwards.
                        Dim sText_Mets As String = CB_Mets.Text
                        Dim sText_Guests As String = CB_Invités.Text

                        'Mise à jour des mets et des invités (pour prendre en compte un éventuel mets ou invité supprimé
                        ta_ListeMets.Fill(CaveDataSet.dt_ListeMets)
                        ta_ListeInvites.Fill(CaveDataSet.dt_ListeInvites)

                        InsertValueInBindingSource(RM.GetString("strVide"), "Guests", bs_ListeInvites)
                        InsertValueInBindingSource(RM.GetString("strTous"), "Guests", bs_ListeInvites)

                        InsertValueInBindingSource(RM.GetString("strVide"), "Mets", bs_ListeMets)
                        InsertValueInBindingSource(RM.GetString("strTous"), "Mets", bs_ListeMets)

                        'mise à jour sans provoquer de changement dans C_Mets et C_Invités
                        CB_Mets.Text = sText_Mets
                        CB_Invités.Text = sText_Guests
                End Select

            Catch ex As Exception

                MessageBox.Show(ex.Message, "BN_VinsConsommés_DeleteItem_Click")

            Finally

                consomDB.Close()

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Saves the tasting shown in the detail fields. The reference comes from the parent row (N_ref
    ''' or N_ref2); with no current row, a message is shown and nothing is saved. The stock check
    ''' runs next, then the insert or update, the refill of the tables and the reset of the buttons
    ''' and handlers.
    ''' </summary>
    Private Sub BN_VinsConsommés_Enregistrer_Click(sender As Object, e As EventArgs) Handles BN_VinsConsommés_Enregistrer.Click

        Dim dgv As DataGridView = CType(Tab_Livredecave.Tag, DataGridView)

        Dim iWine, ibs_VinsConsomPosition As Integer
        ibs_VinsConsomPosition = 0
        Try
            Select Case True
                Case dgv Is DG_CaveListeContenu
                    iWine = CType(dgv.CurrentRow.Cells("N_ref").Value, Integer)

                Case dgv Is DG_ListeDegust
                    iWine = CType(dgv.CurrentRow.Cells("N_ref2").Value, Integer)
            End Select
        Catch ex As Exception
            MessageBox.Show(RM.GetString("BN_VinsConsommés_Enregistrer_ClickMsg1"), RM.GetString("BN_VinsConsommés_Enregistrer_ClickMsg2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        Dim stockfutur As Integer

        ' A True result means the quantity is refused, and the method returns before touching the
        ' database. stockfutur receives the stock left after this tasting.
        If NUM_QtéConsommée_Vérif(iWine, stockfutur) Then Exit Sub
        CompacteTable("t_VinsConsom", "N_consom")
        BN_VinsConsommés.Focus()

        Dim achatDB As New SQLiteConnection(strDatabaseCon)

        Try
            achatDB.Open()

            Dim sSQL As String
            Dim sc As SQLiteCommand = Nothing

            ' A new tasting is inserted under the wine's reference. An existing one is updated by
            ' its N_consom, which is also kept in ibs_VinsConsomPosition as a tasting number, not
            ' a list position.
            If _IsNewDegust Then

                sSQL = "INSERT INTO t_VinsConsom (N_ref, DateDegust, QteConsom, Mets, Guests, NotesDegust, Rating, Accord) VALUES (@RéférenceActive, @DTP_DateDégustation , @NUM_QtéConsommée, @TXT_Mets, @TXT_Invités, @TXT_NotesDégustation, @SR_Rating, @SR_Accord) "

                sc = New SQLiteCommand(sSQL, achatDB)
                sc.Parameters.AddWithValue("@RéférenceActive", iWine)

                _IsNewDegust = False

            Else

                sSQL = "UPDATE t_VinsConsom SET DateDegust = @DTP_DateDégustation , QteConsom = @NUM_QtéConsommée, Mets = @TXT_Mets, Guests = @TXT_Invités, NotesDegust = @TXT_NotesDégustation, Rating = @SR_Rating, Accord = @SR_Accord WHERE N_consom = @Nconsom"

                sc = New SQLiteCommand(sSQL, achatDB)
                ibs_VinsConsomPosition = CInt(CType(bs_VinsConsom.Item(bs_VinsConsom.Position), DataRowView)("N_consom"))
                sc.Parameters.AddWithValue("@Nconsom", ibs_VinsConsomPosition)

            End If

            TXT_Mets.Text.TrimStart()

            With sc.Parameters
                ' Stored as text with a midnight time, in the same format that add writes into the
                ' new row.
                .AddWithValue("@DTP_DateDégustation", DTP_DateDégustation.Value.ToString("yyyy-MM-dd 00:00:00"))
                .AddWithValue("@NUM_QtéConsommée", NUM_QtéConsommée.Value)
                ' Leading spaces are dropped and the first letter is capitalised, so "  saumon"
                ' becomes "Saumon". A blank text becomes "" before Substring is reached, and a
                ' single letter "a" gives "A".
                .AddWithValue("@TXT_Mets", If(TXT_Mets.Text.TrimStart(" "c) = "", "", TXT_Mets.Text.TrimStart(" "c).Substring(0, 1).ToUpper & TXT_Mets.Text.TrimStart(" "c).Substring(1)))
                .AddWithValue("@TXT_Invités", If(TXT_Invités.Text.TrimStart(" "c) = "", "", TXT_Invités.Text.TrimStart(" "c).Substring(0, 1).ToUpper & TXT_Invités.Text.TrimStart(" "c).Substring(1)))
                .AddWithValue("@TXT_NotesDégustation", TXT_NotesDégustation.Text)
                .AddWithValue("@SR_Rating", SR_Rating.Value)
                .AddWithValue("@SR_Accord", SR_Accord.Value)

            End With
            sc.ExecuteNonQuery()
            sc.Dispose()

            'maj dataset
            ta_VinsConsom.Fill(CaveDataSet.dt_VinsConsom)

            Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
            Fill_DataTable(CaveDataSet, "r_ListeDegust", "dt_ListeDegust")


            ' _Reinit stays True while the lists are refreshed and is cleared just before
            ' MAJ_SourceDTG in each branch.
            _Reinit = True

            ' The Win32 call stops the form redrawing while the grids are rebuilt;
            ' LockWindowUpdate(0) releases it after the Select.
            LockWindowUpdate(Me.Handle.ToInt32)


            Dim sText_Mets, sText_Guests As String

            Select Case True
                Case dgv Is DG_CaveListeContenu

                    _Reinit = False

                    MAJ_SourceDTG(CritèresCaveListeContenu, iWine)

                    MAJ_TXT_NB(CritèresCaveListeContenu)
                    MAJ_TXT_Valeur(CritèresCaveListeContenu)

                    'quand on change de réfrence dans la liste des cave on affiche la première référence dans la liste des dégustations
                    '+ protection si bouton Afficher tous les vins en stock seul
                    If stockfutur = 0 And Not CHK_RuptureDeStock.Checked Then
                        MAJ_DTGenfants(DG_CaveListeContenu, 0)
                    End If

                Case dgv Is DG_ListeDegust

                    sText_Mets = CB_Mets.Text
                    sText_Guests = CB_Invités.Text

                    'Mise à jour des mets et des invités (pour prendre en compte un éventuel mets ou invité supprimé
                    ta_ListeMets.Fill(CaveDataSet.dt_ListeMets)
                    ta_ListeInvites.Fill(CaveDataSet.dt_ListeInvites)

                    InsertValueInBindingSource(RM.GetString("strVide"), "Guests", bs_ListeInvites)
                    InsertValueInBindingSource(RM.GetString("strTous"), "Guests", bs_ListeInvites)

                    InsertValueInBindingSource(RM.GetString("strVide"), "Mets", bs_ListeMets)
                    InsertValueInBindingSource(RM.GetString("strTous"), "Mets", bs_ListeMets)

                    'mise à jour sans provoquer de changement dans C_Mets et C_Invités
                    CB_Mets.Text = sText_Mets
                    CB_Mets_SelectedIndexChangedOrValidated(sender, e)
                    CB_Invités.Text = sText_Guests
                    CB_Invités_SelectedIndexChangedOrValidated(sender, e)

                    _Reinit = False

                    ' The tasting list is rebuilt around the saved tasting's number.
                    MAJ_SourceDTG(CritèresListeDegust, ibs_VinsConsomPosition)

                    MAJ_TXT_NB(CritèresCaveListeContenu)
                    MAJ_TXT_Valeur(CritèresCaveListeContenu)

                    If DG_ListeDegust.RowCount > 0 Then
                        ' Scrolls so the saved tasting shows with up to five rows above it. Index
                        ' 12 gives first row 7, index 3 gives 0, and a Find result of -1 also
                        ' gives 0.
                        DG_ListeDegust.FirstDisplayedScrollingRowIndex = Math.Max(0, bs_ListeDegust.Find("N_consom", ibs_VinsConsomPosition) - 5)
                    End If


            End Select

            LockWindowUpdate(0)

            'Visibilité des boutons navigation
            BN_VinsConsommés_MoveFirstItem.Enabled = True
            BN_VinsConsommés_MovePreviousItem.Enabled = True
            BN_VinsConsommés_MoveNextItem.Enabled = True
            BN_VinsConsommés_MoveLastItem.Enabled = True

            BN_VinsConsommés_AddNewItem.Enabled = True
            BN_VinsConsommés_Enregistrer.Enabled = False
            BN_VinsConsommés_DeleteItem.Enabled = True
            BN_VinsConsommés_Annuler.Enabled = False
            BN_VinsConsommés_ModifEnCours.Visible = False

            AllowLeaveVinsConsommés(True)

            ' Re-attaches the edit-starting handler that GotFocus detached from the focused field.
            For Each ctrl As Control In SplitContainer2.Panel2.Controls
                AddHandler ctrl.GotFocus, AddressOf ChampsVinsConsommés_GotFocus
            Next

        Catch ex As Exception

            MessageBox.Show(ex.ToString, "BN_VinsConsommés_Enregistrer_Click")

        Finally

            achatDB.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Drops the pending edit or new row and refills dt_VinsConsom from the database, so changes
    ''' that were already pushed into the table are discarded as well.
    ''' </summary>
    Private Sub BN_VinsConsommés_Annuler_Click(sender As Object, e As EventArgs) Handles BN_VinsConsommés_Annuler.Click

        Try

            bs_VinsConsom.CancelEdit()

            'maj dataset
            ta_VinsConsom.Fill(CaveDataSet.dt_VinsConsom)

            _IsNewDegust = False

            'Visibilité des boutons navigation
            BN_VinsConsommés_MoveFirstItem.Enabled = True
            BN_VinsConsommés_MovePreviousItem.Enabled = True
            BN_VinsConsommés_MoveNextItem.Enabled = True
            BN_VinsConsommés_MoveLastItem.Enabled = True
            BN_VinsConsommés_AddNewItem.Enabled = True
            BN_VinsConsommés_Enregistrer.Enabled = False
            ' Delete stays disabled when the cancelled row was the only tasting.
            BN_VinsConsommés_DeleteItem.Enabled = (bs_VinsConsom.Count <> 0)
            BN_VinsConsommés_Annuler.Enabled = False
            BN_VinsConsommés_ModifEnCours.Visible = False
            ' The move buttons follow the list again, and a vintage left with no tasting shows blank fields.
            bs_VinsConsom.ResetBindings(False)
            MAJ_ChampsSansDégustation()

            AllowLeaveVinsConsommés(True)

            ' Focus goes to the panel rather than a field, so cancelling does not start a new edit
            ' at once.
            SplitContainer2.Panel2.Focus()

            For Each ctrl As Control In SplitContainer2.Panel2.Controls
                AddHandler ctrl.GotFocus, AddressOf ChampsVinsConsommés_GotFocus
            Next


        Catch ex As Exception

            MessageBox.Show(ex.ToString, "BN_VinsConsommés_Annuler_Click")

        End Try

    End Sub

    ''' <summary>
    ''' Returns True to refuse the save. A quantity of 0 is refused at once. Otherwise the current
    ''' stock of reference N_ref is read, and stockfutur = stock - new quantity + old quantity. For
    ''' example, a stock of 4 with an edit from 2 to 5 gives 1 and is allowed; an edit to 7 gives -1
    ''' and is refused.
    ''' </summary>
    Private Function NUM_QtéConsommée_Vérif(N_ref As Integer, ByRef stockfutur As Integer) As Boolean

        NUM_QtéConsommée_Vérif = False

        If NUM_QtéConsommée.Value = 0 Then
            MessageBox.Show(RM.GetString("NUM_QtéConsommée_VérifMsg1"), "NUM_QtéConsommée_Vérif", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return True
        End If

        Dim stockDB As New SQLiteConnection(strDatabaseCon)

        Try

            Dim dv As New DataView(Me.CaveDataSet.dt_APPSETTINGS)
            dv.RowFilter = "NAME = 'r_QteDetenue'"

            Dim sSQL As String
            ' The stock query text is the second column of the settings row named r_QteDetenue,
            ' completed with a HAVING clause on this reference.
            sSQL = dv.Item(0)(1).ToString & " HAVING t_References.N_ref=" & N_ref

            stockDB.Open()

            Dim sc As New SQLiteCommand(sSQL, stockDB)

            stockfutur = sc.ExecuteScalar - NUM_QtéConsommée.Value + _QtéConsomméeBeforeChange 'valeur courante du stock - qtéconsom + ancienneQtéConsom
            sc.Dispose()

            If stockfutur < 0 Then
                MessageBox.Show(RM.GetString("NUM_QtéConsommée_VérifMsg2"), RM.GetString("NUM_QtéConsommée_VérifMsg3"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If

        Catch ex As Exception
            ' Any error while reading the stock also refuses the save.
            MessageBox.Show(ex.ToString, "NUM_QtéConsommée_Vérif")

            Return True

        Finally
            stockDB.Close()

        End Try

    End Function

    ''' <summary>
    ''' Enables or disables everything that would leave the tasting being edited. That covers the
    ''' active parent grid and its criteria, plus the purchase grid and navigator when the cellar
    ''' list is active, and always the parent navigator, toolbar and main menu. While editing, the
    ''' statistics tab is removed; it is added back, at the end of the tabs, when leaving is allowed
    ''' again.
    ''' </summary>
    Private Sub AllowLeaveVinsConsommés(bool As Boolean)

        Select Case True

            Case Tab_Livredecave.Tag Is DG_CaveListeContenu

                'verreouillage navigation
                RemoveHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating
                DG_CaveListeContenu.Enabled = bool
                DG_HistoriqueAchats.Enabled = bool
                BN_VinsAchat.Enabled = bool
                GB_CritèresCaveListeContenu.Enabled = bool
                AddHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating

            Case Tab_Livredecave.Tag Is DG_ListeDegust

                'verreouillage navigation
                DG_ListeDegust.Enabled = bool
                GB_CritèresListeDegust.Enabled = bool

        End Select

        BN_ContenuParent.Enabled = bool
        TS_Livredecave.Enabled = bool
        Menu_Main.Enabled = bool
        If bool Then
            TC_Main.TabPages.Add(Tab_Statistiques)
        Else
            TC_Main.TabPages.Remove(Tab_Statistiques)
        End If

    End Sub

#End Region

End Class
