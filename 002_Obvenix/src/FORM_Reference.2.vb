' Validates the reference form's fields and manages its region and appellation lists.
' IsReferenceValid checks colour, vintage, format and peak year. Outside Update mode it also
' refuses a reference whose fields match an existing dt_References row with the same N_vin. The
' list handlers keep TXT_Region, TXT_Appellation and the iSelectedRegion and iSelectedAppellation
' ids in step with the lists, open FORM_Region or FORM_Appellation to add or edit entries, delete
' rows through the table adapters and reload the tables, after which the selections are put back.
' An id of -1 means nothing is chosen, and list index 0 is treated as the blank strVide entry. The
' form's Tag sets the mode ("Update", "AddRef" or "N_vin=..."), and Option Compare Text makes
' every = string test here case-insensitive.
Option Compare Text

Partial Public Class FORM_Référence
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every field check passes, no duplicate exists outside Update mode,
    ''' and the user accepts an empty region or appellation when asked. All four checks run before
    ''' any return, so each bad control gets its ErrorProvider marker in one pass. Any exception,
    ''' such as CInt on non-numeric vintage text, lands in the Catch, which shows it and returns
    ''' False.
    ''' </summary>
    Public Function IsReferenceValid() As Boolean
        Dim NotErrorON As Boolean = True
        Dim bCouleur, bMillesime, bIDFormat, bApogee As Boolean
        Dim msg As String = Nothing
        Dim SQLfilter1 As String

        Try
            ' Clearing first removes markers left by an earlier call.
            ErrorProvider1.Clear()
            'VERIFIER LE CONTENU
            bCouleur = Not IsNothing(CB_Couleur.SelectedValue)
            If Not bCouleur Then
                ErrorProvider1.SetError(CB_Couleur, RM.GetString("CouleurInvalide"))
                Beep()
                NotErrorON = False
            End If

            ' An empty vintage is allowed; a value passes only at 1000 or above, so "2015" passes
            ' and "99" fails.
            bMillesime = If(
                TXT_Millesime.Text <> String.Empty AndAlso CInt(TXT_Millesime.Text) < 1000,
                False,
                True
            )
            If Not bMillesime Then
                ErrorProvider1.SetError(TXT_Millesime, RM.GetString("MillesimeInvalide"))
                Beep()
                NotErrorON = False
            End If

            ' Format, like colour, must have a selected value.
            bIDFormat = Not IsNothing(CB_Format.SelectedValue)
            If Not bIDFormat Then
                ErrorProvider1.SetError(CB_Format, RM.GetString("FormatInvalide"))
                Beep()
                NotErrorON = False
            End If

            ' The peak year follows the same rule: empty, or at least 1000.
            bApogee = If(
                TXT_Apogee.Text <> String.Empty AndAlso CInt(TXT_Apogee.Text) < 1000,
                False,
                True
            )
            If Not bApogee Then
                ErrorProvider1.SetError(TXT_Apogee, RM.GetString("ApogeeInvalide"))
                Beep()
                NotErrorON = False
            End If

            'ON S ARRETE SI LE CONTENU EST INVALIDE
            If NotErrorON = False Then Return False

            'TESTER SI CASSIS EST UNIQUE
            Dim drFiltre As DataRow = Nothing
            ' Reached only when all four fields are valid.
            Dim dtCassis As DataTable = CaveDataSet.dt_References
            Dim sCassis As String = Nothing
            ' Tag must be set before this call; ToString on a Nothing Tag throws into the Catch.
            Dim tempTag As String = Me.Tag.ToString
            ' Only the first six characters choose the mode, so a Tag of "N_vin=42" matches the
            ' N_vin= case.
            Select Case Strings.Left(tempTag, 6)
                ' Update mode skips the duplicate test. It only asks for confirmation when the
                ' appellation or region is empty or shows the strVide text, and returns the user's
                ' answer.
                Case "Update"
                    If TXT_Appellation.Text = Nothing Or TXT_Region.Text = Nothing Or TXT_Appellation.Text = RM.GetString("strVide") Or TXT_Region.Text = RM.GetString("strVide") Then
                        If MessageBox.Show(RM.GetString("AppellationOrRegionEmpty"), "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return True
                    End If

                Case "AddRef"
                    ' In AddRef mode the N_vin is read from the current row of the list grid on
                    ' Init.f.
                    sCassis = Init.f.DG_CaveListeContenu.CurrentRow.Cells("N_vin").Value
                Case "N_vin="
                    ' For Tag "N_vin=42", IndexOf("=") is 5, so the id starts at 6 and sCassis
                    ' becomes "42".
                    Dim iIDStart As Integer = tempTag.IndexOf("=") + 1
                    sCassis = tempTag.Substring(iIDStart)
            End Select

            ' An empty or strVide region gives "IS NULL". Otherwise the first dt_Regions row with
            ' that name gives "=" plus its N_region, for example "=3". A name with no match fails
            ' on the (0) index and ends in the Catch.
            Dim regionFilter As String = If(TXT_Region.Text = "" Or TXT_Region.Text = RM.GetString("strVide"), "IS NULL", "=" & CaveDataSet.dt_Regions.Where(Function(element) element._Region = TXT_Region.Text).Select(Function(element) element.N_region)(0))
            ' Appellations use the same scheme against dt_Appellations.
            Dim appellatiomFilter As String = If(TXT_Appellation.Text = "" Or TXT_Appellation.Text = RM.GetString("strVide"), "IS NULL", "=" & CaveDataSet.dt_Appellations.Where(Function(element) element.Appellation = TXT_Appellation.Text).Select(Function(element) element.N_appellation)(0))
            ' The colour id goes into the expression unquoted, as a number.
            Dim couleurFilter As String = CInt(CB_Couleur.SelectedValue)
            ' Single quotes are doubled because cuvee and format sit inside '...' literals of the
            ' DataTable.Select expression.
            Dim cuveeFilter As String = TXT_Cuvee.Text.Replace("'", "''")
            Dim millesimeFilter As String = If(TXT_Millesime.Text = "", "IS NULL", "=" & TXT_Millesime.Text)
            Dim formatFilter As String = CB_Format.Text.Replace("'", "''")
            Dim apogeeFilter As String = If(TXT_Apogee.Text = "", "IS NULL", "=" & TXT_Apogee.Text)

            ' For example, with N_vin 42, region 3, no appellation, colour 1, an empty cuvee,
            ' vintage 2015 and format 75cl, this builds "N_vin =42 AND N_region =3 AND
            ' N_appellation IS NULL AND N_couleur=1 AND Cuvee='' AND Millesime =2015 AND
            ' Format='75cl'".
            SQLfilter1 = "N_vin =" & sCassis _
                & " AND N_region " & regionFilter _
                & " AND N_appellation " & appellatiomFilter _
                & " AND N_couleur=" & couleurFilter _
                & " AND Cuvee='" & cuveeFilter _
                & "' AND Millesime " & millesimeFilter _
                & " AND Format='" & formatFilter _
                & "'"

            ' Any matching row means the same reference already exists under this N_vin, so the
            ' add is refused.
            If dtCassis.Select(SQLfilter1).Count > 0 Then
                'si trouve une reference avec mm N_vin
                MessageBox.Show(RM.GetString("ReferenceExists"), "IsReferenceValid")
                Return False
            Else
                ' With no duplicate, the same empty region/appellation confirmation as in Update
                ' mode decides the result.
                If TXT_Appellation.Text = Nothing Or TXT_Region.Text = Nothing Or TXT_Appellation.Text = RM.GetString("strVide") Or TXT_Region.Text = RM.GetString("strVide") Then
                    If MessageBox.Show(RM.GetString("AppellationOrRegionEmpty"), "Confirmation", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "IsReferenceValid")
            Return False
        End Try
    End Function

#Region "REGION APPELLATION"
    ''' <summary>
    ''' A double-click commits the list's region to TXT_Region and iSelectedRegion. The appellation
    ''' is cleared and reset to -1, because the previous one may not be in the list filtered for the
    ''' new region.
    ''' </summary>
    Private Sub LIST_Regions_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LIST_Regions.DoubleClick
        TXT_Region.Text = LIST_Regions.Text
        iSelectedRegion = LIST_Regions.SelectedValue
        TXT_Appellation.Clear()
        iSelectedAppellation = -1
    End Sub
    ''' <summary>
    ''' Limits bs_Appellations to the chosen region's appellations plus the strVide row, so the
    ''' blank entry stays reachable, then moves to the first item.
    ''' </summary>
    Private Sub LIST_Regions_SelectedValueChanged(sender As Object, e As EventArgs) Handles LIST_Regions.SelectedValueChanged
        If Not IsNothing(LIST_Regions.SelectedValue) Then
            bs_Appellations.Filter = "N_region = " & LIST_Regions.SelectedValue & " or Appellation = '" & RM.GetString("strVide") & "'"
            bs_Appellations.MoveFirst()
        End If
    End Sub
    ''' <summary>
    ''' Committing an appellation whose N_region differs from the region in TXT_Region asks whether
    ''' to switch the region to the appellation's; an empty or strVide region counts as 0. Cancel
    ''' leaves both values unchanged, and choosing the strVide entry skips the check.
    ''' </summary>
    Private Sub LIST_Appellations_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LIST_Appellations.DoubleClick
        Dim iSelectedAppellationCombo, iSelectedRegionText As Integer
        If LIST_Appellations.Text <> RM.GetString("strVide") Then
            iSelectedAppellationCombo = CaveDataSet.dt_Appellations.FindByN_appellation(LIST_Appellations.SelectedValue)("N_region")
            iSelectedRegionText = If(
                TXT_Region.Text = "" Or TXT_Region.Text = RM.GetString("strVide"),
                0,
                CaveDataSet.dt_Regions.Where(Function(element) element._Region = TXT_Region.Text).Select(Function(element) element.N_region)(0)
            )
            If iSelectedAppellationCombo <> iSelectedRegionText Then
                If MessageBox.Show(
                    RM.GetString("LIST_Appellations_DoubleClick"),
                    "Confirmation",
                    MessageBoxButtons.OKCancel,
                    MessageBoxIcon.Exclamation
                    ) = Windows.Forms.DialogResult.OK Then
                    ' The region name and id are taken from the appellation's own region row.
                    TXT_Region.Text = CaveDataSet.dt_Regions.FindByN_region(iSelectedAppellationCombo)("Region")
                    iSelectedRegion = iSelectedAppellationCombo
                Else
                    Return
                End If
            End If
        End If
        iSelectedAppellation = LIST_Appellations.SelectedValue
        TXT_Appellation.Text = LIST_Appellations.Text
    End Sub
    ''' <summary>
    ''' A right-click first selects the item under the pointer, so the delete menu items act on that
    ''' item; IndexFromPoint gives -1 when no item is there. The calls on sender are late-bound
    ''' because it is typed Object.
    ''' </summary>
    Private Sub LIST_RegionsOrAppellation_MouseDown( _
        ByVal sender As Object,
        ByVal e As System.Windows.Forms.MouseEventArgs
        ) Handles LIST_Regions.MouseDown, LIST_Appellations.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If (sender.IndexFromPoint(e.X, e.Y) >= 0) Then
                sender.SetSelected(sender.indexFromPoint(e.X, e.Y), True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens FORM_Region in add mode with the current country. Only an OK result reloads dt_Regions
    ''' and restores the selections.
    ''' </summary>
    Private Sub BT_AjouterRégion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_AjouterRégion.Click
        FORM_Region.Tag = "AddRegion"
        FORM_Region.TXT_Pays.Text = CB_Pays.Text
        FORM_Region.ShowDialog()
        If FORM_Region.DialogResult = Windows.Forms.DialogResult.OK Then
            Try
                ' Fill reloads the regions, and InsertValueInBindingSource is then called again
                ' with the strVide text for bs_Regions before the selections are set by index and
                ' id.
                ta_Regions.Fill(CaveDataSet.dt_Regions)
                InsertValueInBindingSource(RM.GetString("strVide"), "Region", bs_Regions)

                ' Unlike RestoreLIST_SelectedValue, this step also rewrites TXT_Appellation from
                ' the kept id.
                If iSelectedRegion > 0 Then
                    LIST_Regions.SelectedValue = iSelectedRegion
                Else
                    LIST_Regions.SelectedIndex = 0
                    iSelectedRegion = -1
                End If
                If iSelectedAppellation > 0 Then
                    TXT_Appellation.Text = CaveDataSet.dt_Appellations.FindByN_appellation(iSelectedAppellation)("Appellation")
                    LIST_Appellations.SelectedValue = iSelectedAppellation
                Else
                    TXT_Appellation.Text = RM.GetString("strVide")
                    LIST_Appellations.SelectedIndex = 0
                    iSelectedAppellation = -1
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString(), "BT_AjouterRégion_Click")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Index 0 is the blank entry, so editing needs a real region. FORM_Region gets the region id
    ''' in Tag instead of "AddRegion".
    ''' </summary>
    Private Sub BT_ModifierRégion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ModifierRégion.Click
        If LIST_Regions.SelectedIndex > 0 Then
            Try
                Dim iRegion As Integer = LIST_Regions.SelectedValue
                FORM_Region.Tag = iRegion
                FORM_Region.TXT_Pays.Text = CB_Pays.Text
                FORM_Region.ShowDialog()
                If FORM_Region.DialogResult = Windows.Forms.DialogResult.OK Then
                    ta_Regions.Fill(CaveDataSet.dt_Regions)
                    InsertValueInBindingSource(RM.GetString("strVide"), "Region", bs_Regions)
                    ' TXT_Region is refreshed with the new name only when the edited region is the
                    ' committed one.
                    If iSelectedRegion = iRegion Then
                        TXT_Region.Text = CaveDataSet.dt_Regions.FindByN_region(iRegion)("Region")
                    End If
                    RestoreLIST_SelectedValue()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString(), "BT_ModifierRégion_Click")
            End Try
        Else
            MessageBox.Show(RM.GetString("BT_ModifierRégion_Click"), "BT_ModifierRégion_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' An appellation can only be added under a real region; the region name shown in the list is
    ''' passed to FORM_Appellation.
    ''' </summary>
    Private Sub BT_AjouterAppellation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_AjouterAppellation.Click
        Try
            If LIST_Regions.Text = RM.GetString("strVide") Then
                MessageBox.Show(RM.GetString("BT_AjouterAppellation_Click"), "BT_AjouterAppellation_Click")
            Else
                FORM_Appellation.Tag = "AddAppellation"
                FORM_Appellation.TXT_Region.Text = LIST_Regions.Text
                FORM_Appellation.ShowDialog()
                If FORM_Appellation.DialogResult = Windows.Forms.DialogResult.OK Then
                    ta_Appellations.Fill(CaveDataSet.dt_Appellations)
                    InsertValueInBindingSource(RM.GetString("strVide"), "Appellation", bs_Appellations)
                    If iSelectedRegion > 0 Then
                        LIST_Regions.SelectedValue = iSelectedRegion
                    Else
                        LIST_Regions.SelectedIndex = 0
                        iSelectedRegion = -1
                    End If
                    If iSelectedAppellation > 0 Then
                        TXT_Appellation.Text = CaveDataSet.dt_Appellations.FindByN_appellation(iSelectedAppellation)("Appellation")
                        LIST_Appellations.SelectedValue = iSelectedAppellation
                    Else
                        TXT_Appellation.Text = RM.GetString("strVide")
                        LIST_Appellations.SelectedIndex = 0
                        iSelectedAppellation = -1
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Bt_AjouterAppellation_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as region editing: the appellation id goes in Tag, and TXT_Appellation
    ''' is refreshed only if that appellation is the committed one.
    ''' </summary>
    Private Sub BT_ModifierAppellation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_ModifierAppellation.Click
        If LIST_Appellations.SelectedIndex > 0 Then
            Try
                Dim iAppellation As Integer = LIST_Appellations.SelectedValue
                FORM_Appellation.Tag = iAppellation
                FORM_Appellation.TXT_Region.Text = LIST_Regions.Text
                FORM_Appellation.ShowDialog()
                If FORM_Appellation.DialogResult = Windows.Forms.DialogResult.OK Then
                    ta_Appellations.Fill(CaveDataSet.dt_Appellations)
                    InsertValueInBindingSource(RM.GetString("strVide"), "Appellation", bs_Appellations)
                    If iSelectedAppellation = iAppellation Then
                        TXT_Appellation.Text = CaveDataSet.dt_Appellations.FindByN_appellation(iAppellation)("Appellation")
                    End If
                    RestoreLIST_SelectedValue()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString(), "Bt_ModifierAppellation_Click")
            End Try

        Else
            MessageBox.Show(RM.GetString("BT_ModifierAppellation_Click"), "Bt_ModifierAppellation_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, the region row is found by primary key, marked deleted and written back
    ''' with ta_Regions.Update.
    ''' </summary>
    Private Sub TSI_SupprimerRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_SupprimerRegion.Click
        If LIST_Regions.SelectedIndex > 0 Then
            If MessageBox.Show(RM.GetString("TSI_SupprimerRegion_ClickMsg1") & vbCr & vbCr & _
                           RM.GetString("TSI_SupprimerRegion_ClickMsg2"), _
                           RM.GetString("TSI_SupprimerRegion_ClickMsg3"), _
                           MessageBoxButtons.OKCancel, _
                           MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            Try
                Dim dr As DataRow = Nothing
                Dim dt As DataTable = CaveDataSet.dt_Regions
                Dim iRegion As Integer = LIST_Regions.SelectedValue
                dr = dt.Rows.Find(iRegion)
                dr.Delete()
                Try
                    ta_Regions.Update(dt)
                Catch
                    ' If the database update fails, RejectChanges restores the row in the table
                    ' before the error is rethrown to the outer handler, so the table still
                    ' matches the database.
                    dr.RejectChanges()
                    Throw
                End Try
                ' Deleting another region only restores the lists. Deleting the committed region
                ' resets both region and appellation to strVide and -1.
                If iSelectedRegion <> iRegion Then
                    RestoreLIST_SelectedValue()
                Else
                    LIST_Regions.SelectedIndex = 0
                    TXT_Region.Text = RM.GetString("strVide")
                    iSelectedRegion = -1
                    TXT_Appellation.Text = RM.GetString("strVide")
                    iSelectedAppellation = -1
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString(), "TSI_SupprimerRegion_Click")
            End Try
        Else
            MessageBox.Show(RM.GetString("TSI_SupprimerRegion_ClickMsg4"), "TSI_SupprimerRegion_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same delete pattern for appellations; only the appellation is reset when the
    ''' committed one is deleted.
    ''' </summary>
    Private Sub TSI_SupprimerAppellation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSI_SupprimeAppellation.Click
        If LIST_Appellations.SelectedIndex > 0 Then
            If MessageBox.Show(RM.GetString("TSI_SupprimerAppellation_ClickMsg1") & vbCr & vbCr & _
                           RM.GetString("TSI_SupprimerAppellation_ClickMsg2"), _
                           RM.GetString("TSI_SupprimerAppellation_ClickMsg3"), _
                           MessageBoxButtons.OKCancel, _
                           MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            Try
                Dim dr As DataRow = Nothing
                Dim dt As DataTable = CaveDataSet.dt_Appellations
                Dim iAppellation As Integer = LIST_Appellations.SelectedValue
                dr = dt.Rows.Find(iAppellation)
                dr.Delete()
                Try
                    ta_Appellations.Update(dt)
                Catch
                    dr.RejectChanges()
                    Throw
                End Try
                If iSelectedAppellation <> iAppellation Then
                    RestoreLIST_SelectedValue()
                Else
                    LIST_Appellations.SelectedIndex = 0
                    TXT_Appellation.Text = RM.GetString("strVide")
                    iSelectedAppellation = -1
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString(), "TSI_SupprimeAppellation_Click")
            End Try
        Else
            MessageBox.Show(RM.GetString("TSI_SupprimerAppellation_ClickMsg4"), "TSI_SupprimeAppellation_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    ''' <summary>
    ''' Puts both lists back on iSelectedRegion and iSelectedAppellation after a reload. Any id not
    ''' above 0 selects the blank entry at index 0 and sets the id to -1.
    ''' </summary>
    Private Sub RestoreLIST_SelectedValue()
        If iSelectedRegion > 0 Then
            LIST_Regions.SelectedValue = iSelectedRegion
        Else
            LIST_Regions.SelectedIndex = 0
            iSelectedRegion = -1
        End If
        If iSelectedAppellation > 0 Then
            LIST_Appellations.SelectedValue = iSelectedAppellation
        Else
            LIST_Appellations.SelectedIndex = 0
            iSelectedAppellation = -1
        End If
    End Sub

#End Region

#Region "DG_CEPAGE"
    ''' <summary>
    ''' Only dirty rows are checked. A row with no Cepage value is refused and stays current. The
    ''' row's N_ref is then set to the N_ref of the list grid's current row in Update mode, or to 0
    ''' in the two add modes.
    ''' </summary>
    Private Sub DG_Cepages_RowValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DG_Cepages.RowValidating
        If DG_Cepages.IsCurrentRowDirty Then
            Dim sState As String = Me.Tag.ToString
            If IsDBNull(DG_Cepages.CurrentRow.Cells("CepageDataGridViewComboBoxColumn").Value) Then
                MessageBox.Show(RM.GetString("DG_Cepages_RowValidating1"), RM.GetString("DG_Cepages_RowValidating2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                e.Cancel = True
                Return
            End If
            Dim sTest As String = Strings.Left(sState, 6)
            If sTest = "Update" Then
                Dim NrefEnCours As Integer = Init.f.DG_CaveListeContenu.CurrentRow.Cells("N_ref").Value
                DG_Cepages.CurrentRow.Cells("NrefDataGridViewTextBoxColumn").Value = NrefEnCours
            ElseIf sTest = "AddRef" OrElse sTest = "N_vin=" Then
                DG_Cepages.CurrentRow.Cells("NrefDataGridViewTextBoxColumn").Value = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Column 2 accepts empty text or a whole number from 0 to 100. "150" parses but is over 100,
    ''' and "abc" fails TryParse; either one shows a message, keeps the cell in edit and cancels the
    ''' pending edit on bs_RefCep.
    ''' </summary>
    Private Sub DG_Cepages_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DG_Cepages.CellValidating
        Dim iTempVariable As Integer
        If e.ColumnIndex = 2 Then
            Dim sConcentration As String = e.FormattedValue.ToString()
            If Not IsNothing(sConcentration) And sConcentration <> String.Empty Then
                If Not Integer.TryParse(sConcentration, iTempVariable) OrElse _
                   (iTempVariable < 0 Or iTempVariable > 100) Then
                    MessageBox.Show(RM.GetString("DG_Cepages_CellValidating1"), RM.GetString("DG_Cepages_CellValidating2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Cancel = True
                    bs_RefCep.CancelEdit()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the DataGridView from showing its default
    ''' error dialog for conversion or commit errors.
    ''' </summary>
    Private Sub DG_Cepages_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DG_Cepages.DataError
    End Sub
#End Region

End Class
