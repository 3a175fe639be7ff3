' Keeps the cellar and tasting grids in line with the user's choices: menu checks show or hide
' columns and write that choice to the XML settings file, reset menus restore a grid's saved
' layout, and filter controls build SQL criteria. Each filter control owns one slot of a shared
' string array, CritèresCaveListeContenu or CritèresListeDegust. After setting its slot, a handler
' rebuilds the grid source and counters through MAJ_SourceDTG, MAJ_TXT_NB and MAJ_TXT_Valeur,
' unless _Reinit is set. _init makes most handlers do nothing while it is set. FiltreDTG and the
' SQL_Fin functions turn a criteria array into a WHERE or HAVING tail. Option Compare Text makes
' every = and <> string test below case-insensitive.
Option Compare Text

Imports Obvenix.ColonnesTableCaveEnum
Imports Microsoft.VisualBasic
Imports System.Data.SQLite
Imports Obvenix.WineUtilities.ObvenixTypes
Imports Obvenix.WineUtilities
Imports SettingsManager

Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

#Region "Evènements"


#Region "Menu Colonnes Affichées"

    ''' <summary>
    ''' One handler serves every column menu item: it finds the column that matches the sender, sets
    ''' the column's visibility from the item's Checked state, and saves that choice. sender.Checked
    ''' is resolved by late binding, because sender is typed Object.
    ''' </summary>
    Private Sub ColumnsDisplay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles _
    QtéToolStripMenuItem.CheckedChanged, _
    PaysToolStripMenuItem.CheckedChanged, _
    RégionToolStripMenuItem.CheckedChanged, _
    AppellationToolStripMenuItem.CheckedChanged, _
    CouleurToolStripMenuItem.CheckedChanged, _
    DomaineToolStripMenuItem.CheckedChanged, _
    PropriétaireToolStripMenuItem.CheckedChanged, _
    ComplémentsToolStripMenuItem.CheckedChanged, _
    CuvéeToolStripMenuItem.CheckedChanged, _
    MillésimeToolStripMenuItem.CheckedChanged, _
    FormatToolStripMenuItem.CheckedChanged, _
    ApogéeToolStripMenuItem.CheckedChanged, _
    DateAchatToolStripMenuItem.CheckedChanged, _
    PrixAchatToolStripMenuItem.CheckedChanged, _
    LieuAchatToolStripMenuItem.CheckedChanged, _
    QteAchatToolStripMenuItem.CheckedChanged, _
    DateDegust2ToolStripMenuItem.CheckedChanged, _
    Pays2ToolStripMenuItem.CheckedChanged, _
    Region2ToolStripMenuItem.CheckedChanged, _
    Appellation2ToolStripMenuItem.CheckedChanged, _
    Couleur2ToolStripMenuItem.CheckedChanged, _
    Domaine2ToolStripMenuItem.CheckedChanged, _
    Cuvee2ToolStripMenuItem.CheckedChanged, _
    Millesime2ToolStripMenuItem.CheckedChanged, _
    Mets2ToolStripMenuItem.CheckedChanged, _
    Guests2ToolStripMenuItem.CheckedChanged, _
    Rating2ToolStripMenuItem.CheckedChanged, _
    Accord2ToolStripMenuItem.CheckedChanged, _
    CépagesToolStripMenuItem.CheckedChanged, _
    Cepages2ToolStripMenuItem.CheckedChanged

        ' While _init is set, check changes are ignored, so neither the grid nor the XML file is
        ' touched.
        If _init = True Then
            Exit Sub
        End If

        Dim ColToToggle As DataGridViewColumn = Nothing

        ' Select Case True runs the first Case whose test is True. Each test compares object
        ' references with Is, so each menu item selects exactly one column.
        Select Case True

            Case sender Is QtéToolStripMenuItem
                ColToToggle = QuantiteDetenue
            Case sender Is PaysToolStripMenuItem
                ColToToggle = Pays
            Case sender Is RégionToolStripMenuItem
                ColToToggle = Région
            Case sender Is AppellationToolStripMenuItem
                ColToToggle = Appellation
            Case sender Is CouleurToolStripMenuItem
                ColToToggle = Couleur
            Case sender Is DomaineToolStripMenuItem
                ColToToggle = Domaine
            Case sender Is PropriétaireToolStripMenuItem
                ColToToggle = Proprio
            Case sender Is ComplémentsToolStripMenuItem
                ColToToggle = Complements
            Case sender Is CuvéeToolStripMenuItem
                ColToToggle = Cuvee
            Case sender Is CépagesToolStripMenuItem
                ColToToggle = Cepages
            Case sender Is MillésimeToolStripMenuItem
                ColToToggle = Millesime
            Case sender Is FormatToolStripMenuItem
                ColToToggle = Format
            Case sender Is ApogéeToolStripMenuItem
                ColToToggle = Apogee

            Case sender Is DateDegust2ToolStripMenuItem
                ColToToggle = DateDegust2
            Case sender Is Pays2ToolStripMenuItem
                ColToToggle = Pays2
            Case sender Is Region2ToolStripMenuItem
                ColToToggle = Région2
            Case sender Is Appellation2ToolStripMenuItem
                ColToToggle = Appellation2
            Case sender Is Couleur2ToolStripMenuItem
                ColToToggle = Couleur2
            Case sender Is Domaine2ToolStripMenuItem
                ColToToggle = Domaine2
            Case sender Is Cuvee2ToolStripMenuItem
                ColToToggle = Cuvee2
            Case sender Is Cepages2ToolStripMenuItem
                ColToToggle = Cepages2
            Case sender Is Millesime2ToolStripMenuItem
                ColToToggle = Millesime2
            Case sender Is Mets2ToolStripMenuItem
                ColToToggle = Mets2
            Case sender Is Guests2ToolStripMenuItem
                ColToToggle = Guests2
            Case sender Is Rating2ToolStripMenuItem
                ColToToggle = Rating2
            Case sender Is Accord2ToolStripMenuItem
                ColToToggle = Accord2

            Case sender Is DateAchatToolStripMenuItem
                ColToToggle = DateAchat
            Case sender Is PrixAchatToolStripMenuItem
                ColToToggle = PrixAchat
            Case sender Is LieuAchatToolStripMenuItem
                ColToToggle = LieuAchat
            Case sender Is QteAchatToolStripMenuItem
                ColToToggle = QteAchat

        End Select

        ' Visibility comes from the item's new Checked value rather than flipping the column's
        ' current state, so the grid and the menu cannot drift apart.
        ColToToggle.Visible = (sender.Checked = True)

        ' The setting is keyed by grid name, then column name, then "Visible", and the whole file
        ' is saved on every toggle. Hiding Pays in a grid named DG_X writes
        ' Settings("DG_X")("Pays")("Visible") = False.
        Dim MyXmlConfig As New Xmlconfig(XMLfullpath, False)
        MyXmlConfig.Settings(ColToToggle.DataGridView.Name)(ColToToggle.Name)("Visible").Value = ColToToggle.Visible
        MyXmlConfig.Save(XMLfullpath)

    End Sub

#End Region

#Region "Onglet Livre de cave"

#Region "Carte Contenu"

    ''' <summary>
    ''' Resets the layout of the contents grid on form f, not on Me, but only after the user
    ''' confirms with OK.
    ''' </summary>
    Private Sub RéinitCaveListeContenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RéinitCaveListeContenuToolStripMenuItem.Click

        If MessageBox.Show( _
        RM.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg1") & vbNewLine & _
        RM.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg2") & vbNewLine & _
        RM.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg3") & vbNewLine & _
        RM.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg4") & vbNewLine & _
        RM.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg5") & vbNewLine & _
        RM.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg6"), _
        RM.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg7"), _
        MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.OK Then

            Try

                ' The user's settings are deleted first, so SettingsToDG then rebuilds the grid
                ' from what remains. Swapping the two calls would reapply the old layout.
                DeleteUserSettings(f.DG_CaveListeContenu)
                SettingsToDG(f.DG_CaveListeContenu)

            Catch ex As Exception

                ' Any failure is shown with its full exception text, titled with the handler name,
                ' and the grid is left as it stands.
                MessageBox.Show(ex.ToString, "RéinitCaveListeContenuToolStripMenuItem_Click")

            End Try

        End If

    End Sub

#End Region

#End Region

#Region "Onglet Liste"

#Region "Carte Dégust"

    ''' <summary>
    ''' Same confirm, delete, then reapply sequence as the contents grid, but for the tasting list
    ''' grid on form f.
    ''' </summary>
    Private Sub RéinitListeDegustToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RéinitListeDegustToolStripMenuItem.Click

        If MessageBox.Show( _
        RM.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg1") & vbNewLine & _
        RM.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg2") & vbNewLine & _
        RM.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg3") & vbNewLine & _
        RM.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg4") & vbNewLine & _
        RM.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg5") & vbNewLine & _
        RM.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg6"), _
        RM.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg7"), _
        MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.OK Then

            Try

                DeleteUserSettings(f.DG_ListeDegust)
                SettingsToDG(f.DG_ListeDegust)

            Catch ex As Exception

                MessageBox.Show(ex.ToString, "RéinitListeDegustToolStripMenuItem_Click")

            End Try

        End If

    End Sub

#End Region

#End Region

#End Region

#Region "Méthodes"

#Region "Critères colonne(s)"

    ''' <summary>
    ''' Region criterion, slot 0 of the cellar array. The choice also narrows the Appellations
    ''' binding source, so the appellation combo lists only entries that fit the region.
    ''' </summary>
    Private Sub CB_Région_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Région.SelectedIndexChanged

        ' The performance tick is written before the _init test, so it is logged even while
        ' initialisation suppresses the handler.
        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod.Name)

        If _init Then
            Exit Sub
        End If

        ' SelectedValue is an Object, and Case Is = compares it as text. A Nothing value is
        ' treated like the strToutes "all" entry.
        Select Case CB_Région.SelectedValue

            Case Is = RM.GetString("strToutes"), Is = Nothing
                CritèresCaveListeContenu(0) = Nothing
                bs_Appellations.RemoveFilter()

            Case Is = RM.GetString("strVide")
                ' Choosing the empty entry filters rows with no region and leaves only the empty
                ' appellation entry in the appellation list.
                CritèresCaveListeContenu(0) = "Region IS NULL"
                bs_Appellations.Filter = "Appellation = '" & RM.GetString("strVide") & "'"

            Case Else
                ' Single quotes are doubled for the filter syntax, so a value like d'Aoste becomes
                ' 'd''Aoste'. The same string is then used to query dt_Regions, which must return
                ' at least one row, or (0) throws. The appellation filter keeps that region's
                ' N_region entries plus the strVide and strToutes entries.
                CritèresCaveListeContenu(0) = "Region = '" & CB_Région.SelectedValue.ToString.Replace("'", "''") & "'"
                bs_Appellations.Filter = _
                    "N_region = " & _
                    CaveDataSet.dt_Regions.Select(CritèresCaveListeContenu(0))(0)("N_region") & _
                    " or Appellation = '" & RM.GetString("strVide") & "'" & _
                    " or Appellation='" & RM.GetString("strToutes") & "'"

        End Select

        ' During a bulk reset, _Reinit holds back the refresh so BT_RéinitCritères can run it once
        ' at the end.
        If _Reinit = False Then
            MAJ_SourceDTG(CritèresCaveListeContenu, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    ''' <summary>
    ''' Enter applies the typed appellation at once, without waiting for the combo to lose focus.
    ''' Handled stops further processing of the key.
    ''' </summary>
    Private Sub CB_Appellation_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CB_Appellation.KeyDown

        If e.KeyCode = Keys.Enter Then
            CB_Appellation_SelectedIndexChangedOrValidated(sender, New EventArgs())
            e.Handled = True
        End If

    End Sub

    Private Sub CB_Appellation_SelectedIndexChangedOrValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Appellation.SelectedIndexChanged, CB_Appellation.Validated

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod.Name)

        If _init Then
            Exit Sub
        End If

        Dim isStrAppell As Boolean

        ' Empty text or strToutes means no appellation filter, and slot 1 is cleared.
        isStrAppell = Not (CB_Appellation.Text = "" OrElse CB_Appellation.Text = RM.GetString("strToutes"))

        If isStrAppell Then

            If CB_Appellation.Text = RM.GetString("strVide") Then
                CritèresCaveListeContenu(1) = "Appellation IS NULL"
            Else
                ' "=" gives an exact match, and "contient" gives a substring match, for example
                ' Bordeaux becomes Appellation LIKE '%Bordeaux%'. For any other operator, slot 1
                ' keeps its previous value.
                Select Case CB_AppellationOperateur.SelectedItem
                    Case "="
                        CritèresCaveListeContenu(1) = "Appellation = '" & CB_Appellation.Text.Replace("'", "''") & "'"
                    Case "contient"
                        CritèresCaveListeContenu(1) = "Appellation LIKE '%" & CB_Appellation.Text.Replace("'", "''") & "%'"
                End Select
            End If

        Else
            CritèresCaveListeContenu(1) = Nothing
        End If

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresCaveListeContenu, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    Private Sub CB_Couleur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Couleur.SelectedIndexChanged

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod.Name)

        If _init Then
            Exit Sub
        End If

        ' Index -1 (nothing selected) and index 0 both clear the colour criterion. Otherwise the
        ' selected value is quoted with any apostrophes doubled.
        CritèresCaveListeContenu(2) = If(CB_Couleur.SelectedIndex = -1 OrElse CB_Couleur.SelectedIndex = 0, _
            Nothing, "Couleur = '" & Replace(CStr(CB_Couleur.SelectedValue), "'", "''") & "'")

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresCaveListeContenu, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    ''' <summary>
    ''' Shared year check for the vintage and peak-year boxes. Empty text is accepted, while a value
    ''' below 1000 is rejected: e.Cancel keeps focus on the box, and the Tag marker is cleared. So
    ''' 999 fails and 2015 passes. The Tag marker is what Année_KeyPress reads after calling this
    ''' method directly.
    ''' </summary>
    Private Sub Année_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TXT_Apogée.Validating, TXT_Millésime.Validating

        If sender.Text <> "" AndAlso CInt(sender.Text) < 1000 Then
            ' While the error is shown, the group box tooltip is blanked. It is restored with its
            ' help text once the year is valid.
            InfoBulle.SetToolTip(GB_CritèresCaveListeContenu, "")
            ErrorProvider1.SetError(sender, RM.GetString("Année_ValidatingMsg1"))
            Beep()
            sender.tag = Nothing
            e.Cancel = True
        Else
            ErrorProvider1.Clear()
            InfoBulle.SetToolTip(GB_CritèresCaveListeContenu, RM.GetString("Année_ValidatingMsg2"))
            sender.tag = "champ validé"
        End If

    End Sub

    Private Sub Année_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_Millésime.KeyPress, TXT_Apogée.KeyPress

        Dim KeyChar As Char = e.KeyChar

        ' Only digits and control characters reach the box. Carriage return is a control
        ' character, so it passes this test and is dealt with just below.
        If Not (Char.IsDigit(KeyChar) Or Char.IsControl(KeyChar)) Then
            e.Handled = True
        End If

        If KeyChar = ControlChars.Cr Then
            ' The CancelEventArgs built here is thrown away, so its Cancel flag has no effect.
            ' Only the Tag marker set by Année_Validating decides whether the criterion is
            ' applied.
            Année_Validating(sender, New System.ComponentModel.CancelEventArgs)
            If sender.tag = "champ validé" Then
                ' The sender's name chooses which criterion handler to run, so renaming either
                ' text box would silently stop Enter from applying the filter.
                Select Case sender.name
                    Case Is = "TXT_Millésime"
                        TXT_Millésime_ValidatedOrTextChanged(sender, New System.EventArgs())
                    Case Is = "TXT_Apogée"
                        TXT_Apogée_ValidatedOrTextChanged(sender, New System.EventArgs())
                End Select
            End If
            ' Marking Enter as handled keeps the carriage return out of the text box.
            e.Handled = True
        End If

    End Sub

    Private Sub TXT_Millésime_ValidatedOrTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Millésime.Validated, TXT_Millésime.TextChanged

        ' Slot 3 joins the column, the chosen operator and the year with no space before the year.
        ' Operator ">=" with 2010 gives "Millesime >=2010", and empty text clears the slot. Unlike
        ' the combo handlers, this one has no _init test.
        CritèresCaveListeContenu(3) = _
            If(TXT_Millésime.Text = "", Nothing, "Millesime " & CB_MillésimeOpérateur.SelectedItem & TXT_Millésime.Text)

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresCaveListeContenu, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    Private Sub TXT_Apogée_ValidatedOrTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Apogée.TextChanged, TXT_Apogée.Validated

        ' Slot 4 follows the same pattern for the peak year. For example, "<" with 2020 gives
        ' "Apogee <2020".
        CritèresCaveListeContenu(4) = _
            If(TXT_Apogée.Text = "", Nothing, "Apogee " & CB_ApogéeOpérateur.SelectedItem & TXT_Apogée.Text)

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresCaveListeContenu, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    Private Sub CHK_RuptureDeStock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_RuptureDeStock.CheckedChanged

        If _init Then
            Exit Sub
        End If

        ' Checked clears slot 5, so no stock restriction applies. Unchecked puts back
        ' DEFAULT_CRITERE, which the SQL_Fin functions treat the same as having no filter.
        CritèresCaveListeContenu(5) = If(CHK_RuptureDeStock.Checked, Nothing, DEFAULT_CRITERE)

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresCaveListeContenu, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    ''' <summary>
    ''' Enter applies the typed guest text straight away, like the appellation combo.
    ''' </summary>
    Private Sub CB_Invités_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CB_Invités.KeyDown

        If e.KeyCode = Keys.Enter Then
            CB_Invités_SelectedIndexChangedOrValidated(sender, New EventArgs())
            e.Handled = True
        End If

    End Sub

    Private Sub CB_Invités_SelectedIndexChangedOrValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Invités.SelectedIndexChanged, CB_Invités.Validated

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod.Name)

        If _init Then
            Exit Sub
        End If

        Dim isStrInv As Boolean

        ' The guest and dish filters test against strTous, whereas the appellation filter tests
        ' against strToutes.
        isStrInv = Not (CB_Invités.Text = "" OrElse CB_Invités.Text = RM.GetString("strTous"))

        If isStrInv Then

            If CB_Invités.Text = RM.GetString("strVide") Then
                ' On the tasting list, "empty" means an empty string (Guests =''), not NULL as in
                ' the appellation filter.
                CritèresListeDegust(0) = "Guests =''"
            Else
                Select Case CB_InvitéOpérateur.SelectedItem
                    Case "="
                        CritèresListeDegust(0) = "Guests = '" & CB_Invités.Text.Replace("'", "''") & "'"
                    Case "contient"
                        CritèresListeDegust(0) = "Guests LIKE '%" & CB_Invités.Text.Replace("'", "''") & "%'"
                End Select
            End If

        Else
            CritèresListeDegust(0) = Nothing
        End If

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresListeDegust, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    ''' <summary>
    ''' Enter applies the typed dish text straight away.
    ''' </summary>
    Private Sub CB_Mets_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CB_Mets.KeyDown

        If e.KeyCode = Keys.Enter Then
            CB_Mets_SelectedIndexChangedOrValidated(sender, New EventArgs())
            e.Handled = True
        End If

    End Sub

    Private Sub CB_Mets_SelectedIndexChangedOrValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Mets.SelectedIndexChanged, CB_Mets.Validated

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod.Name)

        If _init Then
            Exit Sub
        End If

        Dim isStrMets As Boolean

        isStrMets = Not (CB_Mets.Text = "" OrElse CB_Mets.Text = RM.GetString("strTous"))

        If isStrMets Then

            If CB_Mets.Text = RM.GetString("strVide") Then
                ' Slot 1 of the tasting criteria. As with guests, the empty entry matches ''
                ' rather than NULL.
                CritèresListeDegust(1) = "Mets =''"
            Else
                Select Case CB_MetsOpérateur.SelectedItem
                    Case "="
                        CritèresListeDegust(1) = "Mets = '" & CB_Mets.Text.Replace("'", "''") & "'"
                    Case "contient"
                        CritèresListeDegust(1) = "Mets LIKE '%" & CB_Mets.Text.Replace("'", "''") & "%'"
                End Select
            End If

        Else
            CritèresListeDegust(1) = Nothing
        End If

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresListeDegust, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    ''' <summary>
    ''' Fires on a change to either the operator or the number. Operator index 0 clears slot 2, and
    ''' otherwise "&gt;" with 3 gives "Rating &gt;3". No _init test guards this handler.
    ''' </summary>
    Private Sub Rating_FilterChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_RatingOpérateur.SelectedIndexChanged, NUM_Rating.ValueChanged

        CritèresListeDegust(2) = If(CB_RatingOpérateur.SelectedIndex = 0, Nothing, _
                "Rating " & CB_RatingOpérateur.SelectedItem & NUM_Rating.Value)

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresListeDegust, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    Private Sub Accord_FilterChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_AccordOpérateur.SelectedIndexChanged, NUM_Accord.ValueChanged

        ' Slot 3 of the tasting criteria is built the same way from the pairing operator and
        ' value.
        CritèresListeDegust(3) = If(CB_AccordOpérateur.SelectedIndex = 0, Nothing, _
                "Accord " & CB_AccordOpérateur.SelectedItem & NUM_Accord.Value)

        If _Reinit = False Then
            MAJ_SourceDTG(CritèresListeDegust, 0)
            MAJ_TXT_NB(CritèresCaveListeContenu)
            MAJ_TXT_Valeur(CritèresCaveListeContenu)
        End If

    End Sub

    ''' <summary>
    ''' Tab_Livredecave.Tag, compared by reference, decides which grid's criteria are reset. _Reinit
    ''' is held True while the controls are set back, so the refresh runs once at the end instead of
    ''' once per control.
    ''' </summary>
    Private Sub BT_RéinitCritères_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT_RéinitCritères.Click

        Select Case True

            Case Tab_Livredecave.Tag Is DG_CaveListeContenu

                ' While the reset runs, the year boxes respond to TextChanged instead of
                ' Validated, so Clear() empties slots 3 and 4 straight away without the boxes
                ' losing focus.
                RemoveHandler TXT_Millésime.Validated, AddressOf TXT_Millésime_ValidatedOrTextChanged
                AddHandler TXT_Millésime.TextChanged, AddressOf TXT_Millésime_ValidatedOrTextChanged
                RemoveHandler TXT_Apogée.Validated, AddressOf TXT_Apogée_ValidatedOrTextChanged
                AddHandler TXT_Apogée.TextChanged, AddressOf TXT_Apogée_ValidatedOrTextChanged

                _Reinit = True

                ' Slot 5 is set directly because setting Checked to False raises no CheckedChanged
                ' event when the box is already unchecked.
                CritèresCaveListeContenu(5) = DEFAULT_CRITERE

                CB_Région.SelectedIndex = 0
                CB_AppellationOperateur.SelectedIndex = 0
                CB_Appellation.SelectedIndex = 0
                CB_Couleur.SelectedIndex = 0
                CB_MillésimeOpérateur.SelectedIndex = 0
                TXT_Millésime.Clear()
                CB_ApogéeOpérateur.SelectedIndex = 0
                TXT_Apogée.Clear()
                CHK_RuptureDeStock.Checked = False

                ' _Reinit must be False again before the final refresh, because these calls build
                ' the grid source and totals from the criteria just reset.
                _Reinit = False
                MAJ_SourceDTG(CritèresCaveListeContenu, 0)
                MAJ_TXT_NB(CritèresCaveListeContenu)
                MAJ_TXT_Valeur(CritèresCaveListeContenu)

                ' Puts the year boxes back on their Validated wiring, mirroring the swap made
                ' before the reset.
                RemoveHandler TXT_Apogée.TextChanged, AddressOf TXT_Apogée_ValidatedOrTextChanged
                AddHandler TXT_Apogée.Validated, AddressOf TXT_Apogée_ValidatedOrTextChanged
                RemoveHandler TXT_Millésime.TextChanged, AddressOf TXT_Millésime_ValidatedOrTextChanged
                AddHandler TXT_Millésime.Validated, AddressOf TXT_Millésime_ValidatedOrTextChanged

            Case Tab_Livredecave.Tag Is DG_ListeDegust

                _Reinit = True

                CB_InvitéOpérateur.SelectedIndex = 0
                CB_Invités.SelectedIndex = 0
                CB_MetsOpérateur.SelectedIndex = 0
                CB_Mets.SelectedIndex = 0
                CB_RatingOpérateur.SelectedIndex = 0
                NUM_Rating.Value = 0
                CB_AccordOpérateur.SelectedIndex = 0
                NUM_Accord.Value = 0

                _Reinit = False
                MAJ_SourceDTG(CritèresListeDegust, 0)

        End Select

    End Sub

#End Region

#Region "Ajout dans Listes Déroulantes"

    ''' <summary>
    ''' Returns the WHERE-clause text that ConcaténerCritèresSQL builds from the criteria array,
    ''' without the WHERE keyword.
    ''' </summary>
    Public Function FiltreDTG(ByVal critères() As String) As String

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod.Name)
        Return ConcaténerCritèresSQL(critères).ClauseWHERE

    End Function

    Public Function SQL_Fin_NbBouteilles(ByVal critères() As String) As String

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod.Name)

        Dim filtre As String
        filtre = FiltreDTG(critères)

        ' A filter that is empty or equal to DEFAULT_CRITERE produces "". Anything else gets the
        ' keyword, for example " WHERE Couleur = 'Rouge'". Or evaluates both comparisons, which is
        ' harmless here.
        SQL_Fin_NbBouteilles = If(filtre = DEFAULT_CRITERE Or filtre = "", "", " WHERE " & filtre)

    End Function

    Public Function SQL_Fin_TotalCave(ByVal critères() As String) As String

        WriteTickToLog(bLogPerfON, Path_Log_Perfo, True, System.Reflection.MethodBase.GetCurrentMethod.Name)

        ' The statement tail is read from the Fin_r_TotalCave row of dt_APPSETTINGS, second
        ' column. That row must exist, or dvv(0) throws.
        Dim dvv As New DataView(CaveDataSet.dt_APPSETTINGS)
        dvv.RowFilter = "NAME = 'Fin_r_TotalCave'"
        Dim sql_fin As String = dvv(0)(1).ToString
        Dim filtre As String

        filtre = FiltreDTG(critères)

        ' The filter is applied with HAVING, placed before the stored tail. With no filter the
        ' result is just a space followed by that tail.
        SQL_Fin_TotalCave = _
            If(filtre = DEFAULT_CRITERE Or filtre = "", "", " HAVING " & filtre) & _
            " " & sql_fin

    End Function

#End Region

#End Region

End Class
