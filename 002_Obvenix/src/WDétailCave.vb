' Handles the events of three grids on this form: DG_CaveListeContenu, the purchase grid
' DG_HistoriqueAchats tied to the selected contents row, and DG_ListeDegust. Entering a row in the
' contents or tasting grid refreshes the child grids through MAJ_DTGenfants. An edited purchase
' row goes through RowValidating, which asks DG_HistoriqueAchats_SaisieValide for a verdict and
' then keeps the edit open, rolls it back, or writes it to t_VinsAchat through SQLite. After each
' write or delete the data tables are refilled and the count and value boxes are recomputed. The
' flag _IsNewAchat is shared by the navigator buttons, ListChanged and the validation handlers; it
' separates insert from update and decides whether delete is enabled.
Option Compare Text
Imports System.Data.SQLite
Imports System.Resources
Imports System.Reflection
Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handlers below find columns by the strings DateDegust2, Couleur2, DateAchat, PrixAchat,
    ''' LieuAchat and QteAchat, so these column names must stay in step with those strings.
    ''' </summary>
    Friend WithEvents DateDegust2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Couleur2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' RowValidating converts this column's cell value with CDate before storing it, so the picker
    ''' must yield a value that CDate accepts.
    ''' </summary>
    Friend WithEvents DateAchat As CustomWinFormControls.DataGridViewDateTimePickerColumn
    Friend WithEvents PrixAchat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LieuAchat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QteAchat As System.Windows.Forms.DataGridViewTextBoxColumn

#Region " FORM_DétailCave "

    ''' <summary>
    ''' Child grids are refreshed for the entered row only while _init is False, so rows entered
    ''' during loading start no refresh.
    ''' </summary>
    Private Sub DG_CaveListeContenu_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_CaveListeContenu.RowEnter
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, Reflection.MethodBase.GetCurrentMethod.Name)
        If _init = False Then MAJ_DTGenfants(f.DG_CaveListeContenu, e.RowIndex)
    End Sub
    ''' <summary>
    ''' GetProperty with NonPublic and Instance reaches the protected DoubleBuffered property of the
    ''' grid. It is set on every paint call, before ColorPainting draws the Couleur column.
    ''' </summary>
    Private Sub DG_CaveListeContenu_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DG_CaveListeContenu.CellPainting
        Dim t As Type = sender.GetType()
        Dim DoubleBufferedPropertyInfo As Reflection.PropertyInfo = t.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        DoubleBufferedPropertyInfo.SetValue(sender, True, Nothing)
        ColorPainting("Couleur", sender, RM, e)
    End Sub
    ''' <summary>
    ''' Formatting repeats the double-buffering step, then colours the Couleur column and sets
    ''' tooltips from the Complements column.
    ''' </summary>
    Private Sub DG_CaveListeContenu_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DG_CaveListeContenu.CellFormatting
        Dim t As Type = sender.GetType()
        Dim DoubleBufferedPropertyInfo As Reflection.PropertyInfo = t.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        DoubleBufferedPropertyInfo.SetValue(sender, True, Nothing)
        ColorFormatting("Couleur", sender, RM, e)
        CellToolTipFormatting("Complements", sender, RM, e)
    End Sub

    ''' <summary>
    ''' Shows the number of bottles held as purchased minus consumed, for example 24 bought and 9
    ''' consumed gives 15. Each query is the SQL head stored in dt_APPSETTINGS followed by the tail
    ''' that SQL_Fin_NbBouteilles builds from the criteria.
    ''' </summary>
    Private Sub MAJ_TXT_NB(ByVal critères() As String)
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, Reflection.MethodBase.GetCurrentMethod.Name)
        Dim SQLCon As New SQLiteConnection(strDatabaseCon)
        Try
            Dim view_AppSettings As DataView = New DataView(CaveDataSet.dt_APPSETTINGS)
            view_AppSettings.RowFilter = "NAME = 'r_NbVinsAchetes'"
            ' Index 0 takes the first row that matches the filter, and index 1 takes that row's
            ' second column, which holds the SQL text. If no row matches, this throws and the
            ' Catch shows the error.
            Dim d_VinsAchetes As String = view_AppSettings(0)(1).ToString
            view_AppSettings.RowFilter = "NAME = 'r_NbVinsConsom'"
            Dim d_VinsConsom As String = view_AppSettings(0)(1).ToString
            ' The same criteria tail goes on both queries, so the purchased and consumed counts
            ' cover the same rows.
            Dim SQL_Critère As String = SQL_Fin_NbBouteilles(critères)

            SQLCon.Open()
            Dim SQLCmd As New SQLiteCommand(d_VinsAchetes & SQL_Critère, SQLCon)
            Dim SQLCmd2 As New SQLiteCommand(d_VinsConsom & SQL_Critère, SQLCon)
            ' Coalesce(…, 0) gives the fallback 0 for the scalar, so a count with no rows counts
            ' as zero in the subtraction.
            Dim NBVinsConsom As Integer = CInt(Coalesce(SQLCmd2.ExecuteScalar, 0))
            Dim NBVinsAchetes As Integer = CInt(Coalesce(SQLCmd.ExecuteScalar, 0))
            TXT_NB.Text = CStr(NBVinsAchetes - NBVinsConsom)

            SQLCmd.Dispose()
            SQLCmd2.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.ToString & vbCr & ex.TargetSite.MetadataToken, "MAJ_TXT_NB")
        Finally
            ' The connection is closed in Finally, so it is closed on the error path too.
            SQLCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the pattern of MAJ_TXT_NB, using one query built from the Début_r_TotalCave head and
    ''' the SQL_Fin_TotalCave tail. FormatCurrency shows the total with two decimals in the current
    ''' culture's currency format.
    ''' </summary>
    Private Sub MAJ_TXT_Valeur(ByVal critères() As String)
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, Reflection.MethodBase.GetCurrentMethod.Name)
        Dim SQLCon As New SQLiteConnection(strDatabaseCon)
        Try
            Dim view_AppSettings As DataView = New DataView(CaveDataSet.dt_APPSETTINGS)
            view_AppSettings.RowFilter = "NAME = 'Début_r_TotalCave'"
            Dim d_TotalCave As String = view_AppSettings(0)(1).ToString
            Dim SQL_Critère As String = SQL_Fin_TotalCave(critères)

            SQLCon.Open()
            Dim SQLCmd As New SQLiteCommand(d_TotalCave & SQL_Critère, SQLCon)
            Dim Total As Double = CDbl(Coalesce(SQLCmd.ExecuteScalar, 0))
            TXT_Valeur.Text = FormatCurrency(Total, 2)

            SQLCmd.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.ToString & vbCr & ex.TargetSite.MetadataToken, "MAJ_TXT_Valeur")
        Finally
            SQLCon.Close()
        End Try
    End Sub

#End Region

#Region " DG_HistoriqueAchats "


    ''' <summary>
    ''' Formats the purchase date and price cells for display only; the stored values are left
    ''' unchanged.
    ''' </summary>
    Private Sub DG_HistoriqueAchats_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DG_HistoriqueAchats.CellFormatting
        DateFormatting("DateAchat", sender, e)
        PriceFormatting("PrixAchat", sender, e)
    End Sub
    ''' <summary>
    ''' Acts only on dirty rows. The verdict from DG_HistoriqueAchats_SaisieValide selects the case:
    ''' 1 means errors were found and the user chose to go on editing, so the row keeps focus. 2
    ''' means the user cancelled or the check threw, so the edit is rolled back. 3 means the row is
    ''' valid and is written to the database.
    ''' </summary>
    Private Sub DG_HistoriqueAchats_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DG_HistoriqueAchats.RowValidating
        If DG_HistoriqueAchats.IsCurrentRowDirty Then
            Dim ligne As Integer = e.RowIndex
            Dim vinRéf As Integer
            Try
                ' A purchase belongs to the contents row that is current. Its N_ref is read here
                ' and used both as the stored key and for the refresh later.
                vinRéf = CInt(DG_CaveListeContenu.CurrentRow.Cells("N_ref").Value)
                Select Case DG_HistoriqueAchats_SaisieValide(ligne)
                    Case 1
                        e.Cancel = True
                    Case 2
                        ' The handler is detached while the edit is cancelled so that the cancel
                        ' cannot re-enter this handler, then attached again. Mono's grid has
                        ' already written the cells to the row: its changes are rejected too.
                        RemoveHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating
                        Me.bs_VinsAchat.CancelEdit()
                        CaveDataSet.dt_VinsAchat.RejectChanges()
                        AddHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating
                        _IsNewAchat = False
                        ' Delete is enabled only while more than one purchase row is listed, so a
                        ' wine always keeps at least one purchase.
                        BN_VinsAchat_DeleteItem.Enabled = (bs_VinsAchat.Count > 1)
                    Case 3
                        Dim SQLCon As New SQLiteConnection(strDatabaseCon)
                        Dim SQLCmd As SQLiteCommand = Nothing
                        Try
                            SQLCon.Open()
                            Dim SQL As String

                            'Update
                            If _IsNewAchat = False Then
                                SQL = "UPDATE t_VinsAchat SET N_ref = @RéférenceActive, DateAchat = @DateAchat, Prix = @Prix, LieuAchat = @LieuAchat, QteAchat = @QteAchat WHERE N_achat = @N_achat"
                                SQLCmd = New SQLiteCommand(SQL, SQLCon)
                                ' The purchase key is the row at bs_VinsAchat.Position among the
                                ' dt_VinsAchat rows for this N_ref. This holds only while that
                                ' filtered set is in the same order as the binding source's list.
                                SQLCmd.Parameters.AddWithValue("@N_achat", CaveDataSet.dt_VinsAchat.Select("N_ref = " & vinRéf).ElementAt(bs_VinsAchat.Position)("N_achat"))

                                'Insert
                            Else
                                If _IsNewAchat = True Then
                                    ' COALESCE stores a price of 0 when the price parameter is
                                    ' null.
                                    SQL = "INSERT INTO t_VinsAchat (N_ref, DateAchat, Prix, LieuAchat, QteAchat) VALUES (@RéférenceActive, @DateAchat, COALESCE(@Prix,0), @LieuAchat, @QteAchat)"
                                    SQLCmd = New SQLiteCommand(SQL, SQLCon)
                                    ' After the insert the row counts as existing, so a later edit
                                    ' of it takes the UPDATE branch.
                                    _IsNewAchat = False
                                    BN_VinsAchat_DeleteItem.Enabled = True
                                End If
                            End If

                            With SQLCmd.Parameters
                                .AddWithValue("@RéférenceActive", vinRéf)
                                ' Only the date part is kept: the time is always written as
                                ' 00:00:00 in yyyy-MM-dd text form.
                                .AddWithValue("@DateAchat", CDate(DG_HistoriqueAchats.Rows(ligne).Cells("DateAchat").Value).ToString("yyyy-MM-dd 00:00:00"))
                                .AddWithValue("@Prix", DG_HistoriqueAchats.Rows(ligne).Cells("PrixAchat").Value)
                                .AddWithValue("@LieuAchat", DG_HistoriqueAchats.Rows(ligne).Cells("LieuAchat").Value)
                                .AddWithValue("@QteAchat", DG_HistoriqueAchats.Rows(ligne).Cells("QteAchat").Value)

                            End With

                            SQLCmd.ExecuteNonQuery()
                        Finally
                            If SQLCmd IsNot Nothing Then SQLCmd.Dispose()
                            SQLCon.Close()
                        End Try

                        'MAJ des données
                        Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
                        ta_VinsAchat.Fill(CaveDataSet.dt_VinsAchat)
                        MAJ_SourceDTG(CritèresCaveListeContenu, vinRéf)
                        MAJ_TXT_NB(CritèresCaveListeContenu)
                        MAJ_TXT_Valeur(CritèresCaveListeContenu)
                End Select
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "DG_HistoriqueAchats_RowValidating")
            Finally
                ' This runs for every outcome of a dirty row, including errors, so the purchase
                ' grid ends with no selection.
                DG_HistoriqueAchats.ClearSelection()
            End Try
        Else
            ' A clean row whose first cell is negative (a new purchase left untouched) is dropped,
            ' as .NET's grid does and Mono's does not; new-purchase mode is left and delete follows
            ' the rule that a wine keeps one purchase.
            If DG_HistoriqueAchats.Rows(e.RowIndex).Cells(0).Value < 0 Then
                RemoveHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating
                Me.bs_VinsAchat.CancelEdit()
                AddHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating
                _IsNewAchat = False
                BN_VinsAchat_DeleteItem.Enabled = (bs_VinsAchat.Count > 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles the purchase panel. When collapsed, the distance is set so that Panel2 is 317 pixels
    ''' high: with Height 800 and SplitterWidth 4, the distance is 479 and Panel2 gets 800-479-4 =
    ''' 317. Collapsing fixes Panel1, so later resizes go to Panel2.
    ''' </summary>
    Private Sub LB_DétailAchats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB_DétailAchats.Click
        With SplitContainer2
            If .SplitterDistance = .Panel1MinSize Then
                .SplitterDistance = CInt(.Height - .SplitterWidth - 317)
            Else
                .SplitterDistance = .Panel1MinSize
                .FixedPanel = FixedPanel.Panel1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Column indices 2, 3 and 5 give the date, price and quantity messages. Any other column shows
    ''' only the general text. The row number in the message is 1-based.
    ''' </summary>
    Private Sub DG_HistoriqueAchats_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DG_HistoriqueAchats.DataError
        Dim messageErreur As String = Nothing
        Select Case e.ColumnIndex
            Case 2
                messageErreur = RM.GetString("DateAchatInvalide") & vbCr
            Case 3
                messageErreur = RM.GetString("PrixInvalide") & vbCr
            Case 5
                messageErreur = RM.GetString("QuantitéAchatInvalide") & vbCr
        End Select
        messageErreur &= vbCr & RM.GetString("DG_HistoriqueAchats_DataErrorMsg1") & vbCr & RM.GetString("DG_HistoriqueAchats_DataErrorMsg2")
        Select Case MessageBox.Show(RM.GetString("DG_HistoriqueAchats_DataErrorMsg3") & CStr(e.RowIndex + 1) & " : " & vbCr & vbCr & messageErreur, "DG_HistoriqueAchats_DataError", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            ' OK keeps the bad value in edit so that the user can correct it.
            Case Windows.Forms.DialogResult.OK
                e.Cancel = True
            Case Windows.Forms.DialogResult.Cancel
                RemoveHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating
                ' The cell edit is cancelled first: Mono's grid would go on editing the removed row.
                DG_HistoriqueAchats.CancelEdit()
                Me.bs_VinsAchat.CancelEdit()
                AddHandler DG_HistoriqueAchats.RowValidating, AddressOf DG_HistoriqueAchats_RowValidating
                _IsNewAchat = False
                BN_VinsAchat_DeleteItem.Enabled = (bs_VinsAchat.Count > 1)
                ' The keys would otherwise go on to the editing box of the removed row.
                DG_HistoriqueAchats.Focus()
        End Select
        ' The column tooltips are restored here because DG_HistoriqueAchats_SaisieValide clears
        ' them and may set them to error hints.
        With Me.DG_HistoriqueAchats
            .Columns("DateAchat").ToolTipText = RM.GetString("DateAchatDataGridViewTextBoxColumnToolTipText")
            .Columns("PrixAchat").ToolTipText = RM.GetString("PrixDataGridViewTextBoxColumnToolTipText")
            .Columns("QteAchat").ToolTipText = RM.GetString("QteAchatDataGridViewTextBoxColumnToolTipText")
        End With

    End Sub
    ''' <summary>
    ''' New-purchase mode makes the next valid RowValidating run an INSERT rather than an UPDATE.
    ''' </summary>
    Private Sub BN_VinsAchat_AddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_VinsAchat_AddNewItem.Click
        ' Delete stays disabled until the new purchase has been inserted or thrown away.
        _IsNewAchat = True
        BN_VinsAchat_DeleteItem.Enabled = False
    End Sub
    Private Sub bs_VinsAchat_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles bs_VinsAchat.ListChanged
        ' The navigator adds the row after the handler above, and Mono's BindingSource stays on the
        ' previous row: the grid is moved to the new purchase, as under .NET.
        If _IsNewAchat AndAlso e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then bs_VinsAchat.Position = e.NewIndex
    End Sub
    ''' <summary>
    ''' After confirmation, deletes the purchase at the current position, then refreshes the tables
    ''' and totals in the same order as after an insert or update. The contents row is read by cell
    ''' 0 here, so that column must hold N_ref.
    ''' </summary>
    Private Sub BN_VinsAchat_DeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN_VinsAchat_DeleteItem.Click
        Dim strMessage As String = RM.GetString("BN_VinsAchat_DeleteItem_ClickMsg1") & vbLf & RM.GetString("BN_VinsAchat_DeleteItem_ClickMsg2") & vbCr & RM.GetString("BN_VinsAchat_DeleteItem_ClickMsg3")
        If MessageBox.Show(strMessage, RM.GetString("BN_VinsAchat_DeleteItem_ClickMsg4"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then Exit Sub
        Dim vinRéf As Integer = CInt(DG_CaveListeContenu.CurrentRow.Cells(0).Value)
        Dim SQLCon As New SQLiteConnection(strDatabaseCon)
        Dim SQL As String = "DELETE FROM t_VinsAchat WHERE N_Achat = @N_achat"

        SQLCon.Open()
        Dim SQLCmd As New SQLiteCommand(SQL, SQLCon)
        Try
            With SQLCmd.Parameters
                .AddWithValue("@RéférenceActive", vinRéf)
                ' The key is found by the same Position-within-N_ref rule as in the update, so the
                ' two orders must agree here too.
                .AddWithValue("@N_achat", CaveDataSet.dt_VinsAchat.Select("N_ref = " & vinRéf).ElementAt(bs_VinsAchat.Position)("N_achat"))
            End With

            SQLCmd.ExecuteNonQuery()
            SQLCmd.Dispose()

            'MAJ des données
            Util.Fill_DataTable(CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
            ta_VinsAchat.Fill(CaveDataSet.dt_VinsAchat)
            MAJ_SourceDTG(CritèresCaveListeContenu, vinRéf)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "BN_VinsAchat_DeleteItem_Click")
        Finally
            SQLCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, deletes the saved user settings of the purchase grid, then applies
    ''' settings to it again through SettingsToDG.
    ''' </summary>
    Private Sub RéinitHistoriqueAchatsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RéinitHistoriqueAchatsToolStripMenuItem.Click
        Dim strMessage As String = RM.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg1") & vbCrLf & RM.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg2") & vbCrLf & RM.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg3") & vbCrLf & RM.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg4") & vbCrLf & RM.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg5") & vbCrLf & RM.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg6")
        If MessageBox.Show(strMessage, RM.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg7"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.OK Then
            Try
                SettingsManager.DeleteUserSettings(f.DG_HistoriqueAchats)
                SettingsManager.SettingsToDG(f.DG_HistoriqueAchats)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "RéinitHistoriqueAchatsToolStripMenuItem_Click")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns 1, 2 or 3 for RowValidating. All three checks run, so one message lists every error
    ''' in date, price, quantity order. The column tooltips are cleared first and set to error hints
    ''' only on OK. Index is late-bound, so index + 1 gives the 1-based row number. Any exception
    ''' returns 2, which rolls the edit back.
    ''' </summary>
    Function DG_HistoriqueAchats_SaisieValide(ByVal index As Object) As Integer
        Dim Err_Message As String = Nothing
        Try
            Dim Err_DateAchat As Boolean = DateAchat_Vérif(f.DG_HistoriqueAchats.Columns("DateAchat").Index, index)
            ' Prix_Vérif can write 0 into an empty price cell, so this check also changes the row
            ' being validated.
            Dim Err_PrixAchat As Boolean = Prix_Vérif(f.DG_HistoriqueAchats.Columns("PrixAchat").Index, index)
            Dim Err_QteAchat As Boolean = QtéAchat_Vérif(f.DG_HistoriqueAchats.Columns("QteAchat").Index, index)

            If Err_DateAchat Then Err_Message &= RM.GetString("DG_HistoriqueAchats_SaisieValideMsg8") & vbCr
            If Err_PrixAchat Then Err_Message &= RM.GetString("DG_HistoriqueAchats_SaisieValideMsg1") & vbCr
            If Err_QteAchat Then Err_Message &= RM.GetString("DG_HistoriqueAchats_SaisieValideMsg2") & vbCr

            'Effacement des tooltips
            DG_HistoriqueAchats.Columns(f.DG_HistoriqueAchats.Columns("DateAchat").Index).ToolTipText = Nothing
            DG_HistoriqueAchats.Columns(f.DG_HistoriqueAchats.Columns("PrixAchat").Index).ToolTipText = Nothing
            DG_HistoriqueAchats.Columns(f.DG_HistoriqueAchats.Columns("QteAchat").Index).ToolTipText = Nothing

            If Not Err_Message Is Nothing Then
                Dim messageErreur As String = Err_Message & RM.GetString("DG_HistoriqueAchats_SaisieValideMsg3") & vbCr & RM.GetString("DG_HistoriqueAchats_SaisieValideMsg4") & vbCr
                Select Case MessageBox.Show(RM.GetString("DG_HistoriqueAchats_SaisieValideMsg5") & index + 1 & " : " & vbCr & vbCr & messageErreur, "DG_HistoriqueAchats_SaisieValide", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                    Case Windows.Forms.DialogResult.Cancel
                        Return 2
                    Case Else
                        'Ajout des tooltips
                        With DG_HistoriqueAchats
                            .Columns(f.DG_HistoriqueAchats.Columns("DateAchat").Index).ToolTipText = RM.GetString("DG_HistoriqueAchats_SaisieValideMsg8")
                            .Columns(f.DG_HistoriqueAchats.Columns("PrixAchat").Index).ToolTipText = RM.GetString("DG_HistoriqueAchats_SaisieValideMsg6")
                            .Columns(f.DG_HistoriqueAchats.Columns("QteAchat").Index).ToolTipText = RM.GetString("DG_HistoriqueAchats_SaisieValideMsg7")
                        End With
                        Return 1
                End Select
            Else
                Return 3
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "DG_HistoriqueAchats_SaisieValide")
            Return 2
        End Try
    End Function
    ''' <summary>
    ''' True means an error; only a DBNull date counts as one.
    ''' </summary>
    Function DateAchat_Vérif(ByVal colonne As Integer, ByVal ligne As Integer) As Boolean
        Dim value As Object = DG_HistoriqueAchats.Item(colonne, ligne).Value
        If IsDBNull(value) Then Return True
        Return False
    End Function
    ''' <summary>
    ''' True means an error. An empty price is set to 0 and accepted, zero is allowed, and only a
    ''' negative price such as -3 is rejected.
    ''' </summary>
    Function Prix_Vérif(ByVal colonne As Integer, ByVal ligne As Integer) As Boolean
        Dim value As Object = DG_HistoriqueAchats.Item(colonne, ligne).Value
        If IsDBNull(value) Then
            DG_HistoriqueAchats.Item(colonne, ligne).Value = 0
            Return False
        ElseIf value < 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' True means an error. The value must be an Int64 greater than zero: 6 passes, while 0, a
    ''' negative number, DBNull or a value of any other type, such as Int32, fail.
    ''' </summary>
    Function QtéAchat_Vérif(ByVal colonne As Integer, ByVal ligne As Integer) As Boolean
        Dim value As Object = DG_HistoriqueAchats.Item(colonne, ligne).Value
        If TypeOf value IsNot Int64 OrElse Not value > 0 Then
            Return True
        End If
        Return False
    End Function

#End Region

#Region " DG_ListeDegust "

    ''' <summary>
    ''' Every mouse-down is passed to SelectRowOnMouseRightClick, which receives the grid and the
    ''' mouse arguments.
    ''' </summary>
    Private Sub DG_ListeDegust_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DG_ListeDegust.MouseDown
        SelectRowOnMouseRightClick(DirectCast(sender, DataGridView), e)
    End Sub
    ''' <summary>
    ''' Unlike the contents grid, this refresh has no _init guard, and it passes the grid from
    ''' sender.
    ''' </summary>
    Private Sub DG_ListeDegust_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_ListeDegust.RowEnter
        MAJ_DTGenfants(DirectCast(sender, DataGridView), e.RowIndex)
    End Sub

    ''' <summary>
    ''' Uses the same reflection step as the contents grid, with Couleur2 as the colour column.
    ''' </summary>
    Private Sub DG_ListeDegust_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DG_ListeDegust.CellPainting
        Dim t As Type = sender.GetType()
        Dim DoubleBufferedPropertyInfo As Reflection.PropertyInfo = t.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        DoubleBufferedPropertyInfo.SetValue(sender, True, Nothing)
        ColorPainting("Couleur2", sender, RM, e)
    End Sub
    ''' <summary>
    ''' Formats the Couleur2 colour and the DateDegust2 date for display.
    ''' </summary>
    Private Sub DG_ListeDegust_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DG_ListeDegust.CellFormatting
        Dim t As Type = sender.GetType()
        Dim DoubleBufferedPropertyInfo As Reflection.PropertyInfo = t.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        DoubleBufferedPropertyInfo.SetValue(sender, True, Nothing)
        ColorFormatting("Couleur2", sender, RM, e)
        DateFormatting("DateDegust2", sender, e)
    End Sub

#End Region

End Class
