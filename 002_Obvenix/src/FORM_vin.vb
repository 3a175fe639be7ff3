' Runs a dialog for adding or editing one wine (domaine, owner, country and rich-text notes). The
' caller must set the form's Tag to "UpdateVin" or "AddVin" before showing it, because load,
' validation and save all branch on that value; with Option Compare Text the match ignores case.
' Load fills the country list and either copies the grid's current row or clears the fields. OK
' validates through IsVinValid, writes the row to dt_Vins through ta_Vins, and after an add opens
' FORM_Référence, deleting the new wine again when ReferenceSaved comes back as 2.
Option Compare Text
Option Explicit On 

Imports System
Imports System.Data
Imports System.Reflection
Imports System.Resources
Imports System.Data.SQLite
Imports System.Windows.Forms

Public Class FORM_Vin

    ''' <summary>
    ''' Created in Load; IsVinValid and BT_OK_Click read localized messages from it, so neither may
    ''' run before Load.
    ''' </summary>
    Private RM As ResourceManager = Nothing

#Region "Chargement"

    Private Sub FORM_vin_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Resource manager
        RM = New ResourceManager(Application.ProductName + ".Lang", GetType(FORM_Vin).Assembly)

        Try

            ' The connection string is set before Fill so the country list comes from the database
            ' named by strDatabaseCon.
            ta_Pays.Connection.ConnectionString = strDatabaseCon
            ta_Pays.Fill(Me.CaveDataSet.dt_Pays)

            'Récupération des enregistrements
            Select Case Me.Tag
                Case "UpdateVin"

                    'Répertorier les champs de l'enregistrement dans le formulaire
                    Me.BT_OK.Text = "OK"
                    Me.BT_Annuler.Text = RM.GetString("BT_Annuler_Reference")
                    ' Edit mode reads every field from the current row of f.DG_CaveListeContenu,
                    ' so a row must be selected there when the form opens.
                    TXT_Domaine.Text = f.DG_CaveListeContenu.CurrentRow.Cells("Domaine").Value
                    TXT_Proprio.Text = Coalesce(f.DG_CaveListeContenu.CurrentRow.Cells("Proprio").Value, "")
                    CB_Pays.Text = f.DG_CaveListeContenu.CurrentRow.Cells("Pays").Value

                    Try
                        ' Assigning Rtf throws when the stored value is not valid RTF, such as
                        ' plain text, so the catch falls back to loading the same value as plain
                        ' text.
                        TXT_Complements.Rtf = Coalesce(f.DG_CaveListeContenu.CurrentRow.Cells("Complements").Value, "")
                    Catch
                        TXT_Complements.Text = Coalesce(f.DG_CaveListeContenu.CurrentRow.Cells("Complements").Value, "")
                    End Try

                Case "AddVin"
                    Me.BT_OK.Text = RM.GetString("BT_Ajouter_Reference")
                    Me.BT_Annuler.Text = RM.GetString("BT_Fermer_Reference")
                    TXT_Domaine.Clear()
                    TXT_Proprio.Clear()
                    ' Index -1 leaves SelectedValue as Nothing, which IsVinValid reports as a
                    ' missing country.
                    CB_Pays.SelectedIndex = -1
                    TXT_Complements.Clear()

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "FORM_vin_Load")
        Finally
            ' Runs even after a load error, so focus always starts on the cancel/close button.
            BT_Annuler.Select()
        End Try

    End Sub

#End Region

#Region "Sauvegarde"

    Private Sub BT_Annuler_Click(sender As System.Object, e As System.EventArgs) Handles BT_Annuler.Click

        ' Clearing Tag means the next caller must set the mode again before reopening the form.
        Me.Tag = Nothing
        ErrorProvider1.Dispose()
        Me.Close()

    End Sub

    Private Sub BT_OK_Click(sender As System.Object, e As System.EventArgs) Handles BT_OK.Click

        If IsVinValid() Then

            Try

                'Compacter la table
                CompacteTable("t_Vins", "N_vin")

                Dim drVinCurrent As DataRow = Nothing
                With Init.f.CaveDataSet.dt_Vins
                    Dim bUpdatePays As Boolean = False

                    Select Case Me.Tag
                        Case "UpdateVin"
                            ' Find searches the primary key with the grid row's N_vin, so dt_Vins
                            ' needs N_vin as its key.
                            drVinCurrent = .Rows.Find(f.DG_CaveListeContenu.CurrentRow.Cells("N_vin").Value)
                            ' Cancelling the country warning leaves the sub before anything is
                            ' saved, and the form stays open with its edits.
                            If drVinCurrent("N_pays") <> CInt(CB_Pays.SelectedValue) Then
                                If MessageBox.Show(RM.GetString("CountryChange"), "Form_Vin/BT_OK_Click", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                                    bUpdatePays = True
                                Else
                                    bUpdatePays = False
                                    Exit Sub
                                End If
                            End If

                        Case "AddVin"
                            drVinCurrent = .NewRow
                    End Select

                    If bUpdatePays Then
                        ' Runs directly on the database before the wine row is saved, clearing
                        ' region and appellation on every reference that belongs to this wine.
                        Dim ssql As String = "UPDATE t_References SET N_region = Null, N_appellation = Null WHERE N_vin = @N_vin"
                        Using SQLiteConn As New SQLiteConnection(strDatabaseCon)
                            SQLiteConn.Open()
                            Dim SQLitecmd As New SQLiteCommand(ssql, SQLiteConn)
                            SQLitecmd.Parameters.AddWithValue("@N_vin", f.DG_CaveListeContenu.CurrentRow.Cells("N_vin").Value)
                            SQLitecmd.ExecuteNonQuery()
                            SQLitecmd.Dispose()
                            SQLiteConn.Close()
                        End Using
                    End If

                    drVinCurrent("N_pays") = CInt(CB_Pays.SelectedValue)
                    ' Capitalises the first character after leading spaces, e.g. "  clos x"
                    ' becomes "Clos x"; IsVinValid has already rejected an empty domaine, so
                    ' Substring(0, 1) has a character to take.
                    drVinCurrent("Domaine") = TXT_Domaine.Text.TrimStart(" ").Substring(0, 1).ToUpper + TXT_Domaine.Text.TrimStart(" ").Substring(1)
                    drVinCurrent("Proprio") = TXT_Proprio.Text.TrimStart(" ")
                    ' An empty notes box is stored as an empty string rather than as the RTF
                    ' markup of an empty document.
                    drVinCurrent("Complements") = If(TXT_Complements.Text = "", "", TXT_Complements.Rtf.TrimStart(" "))

                    Select Case Me.Tag
                        Case "UpdateVin"
                            'La table stocke les modifications et on actualise le datagridview
                            Init.f.ta_Vins.Update(Init.f.CaveDataSet.dt_Vins)
                            Me.Tag = Nothing
                            Me.Close()

                        Case "AddVin"
                            'La table stocke les modifications et on actualise le datagridview
                            .Rows.Add(drVinCurrent)
                            Init.f.ta_Vins.Update(Init.f.CaveDataSet.dt_Vins)
                            Init.f.ta_Vins.Fill(Init.f.CaveDataSet.dt_Vins)
                            ' After the refill, the new wine's number is taken from the last row
                            ' of dt_Vins, so this depends on the fill putting the newest row last.
                            Dim NvinCurrent As Integer = .Rows(.Rows.Count - 1)("N_vin")
                            ' The new number reaches FORM_Référence through its Tag, e.g.
                            ' "N_vin=42".
                            FORM_Référence.Tag = "N_vin=" & CStr(NvinCurrent)

                            ' Refresh paints the label before Sleep blocks the UI thread for half
                            ' a second; without it the label would never appear.
                            With LB_EnregistrementConfirmé
                                .Visible = True
                                .Refresh()
                                Threading.Thread.Sleep(500)
                                .Visible = False
                            End With
                            FORM_Référence.ShowDialog()

                            ' A value of 2 undoes the add: the wine just saved is found by its
                            ' number, deleted, written back, and the form closes. Any other value
                            ' clears the fields so another wine can be entered.
                            If ReferenceSaved = 2 Then 'Action annulée

                                'Annuler
                                drVinCurrent = .Rows.Find(NvinCurrent)
                                drVinCurrent.Delete()
                                Init.f.ta_Vins.Update(Init.f.CaveDataSet.dt_Vins)
                                Init.f.ta_Vins.Fill(Me.CaveDataSet.dt_Vins)
                                BT_Annuler_Click(sender, e)

                            Else

                                'Actualiser le formulaire
                                TXT_Domaine.Clear()
                                TXT_Proprio.Clear()
                                CB_Pays.SelectedIndex = -1
                                TXT_Complements.Clear()

                            End If

                    End Select

                End With

            Catch ex As Exception
                MessageBox.Show(ex.ToString, "BT_OK_Click")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Checks every rule instead of stopping at the first, so country and domaine errors can show
    ''' together. Any exception also counts as invalid.
    ''' </summary>
    Public Function IsVinValid() As Boolean

        Dim strDomaineTrim As String = TXT_Domaine.Text.TrimStart(" ")
        ' Builds the same capitalised form that BT_OK_Click saves, so the duplicate search looks
        ' for exactly the value that would be stored.
        Dim strDomaineCurrent As String = If(strDomaineTrim = "", "", strDomaineTrim.Substring(0, 1).ToUpper + strDomaineTrim.Substring(1))
        Dim bAllOK As Boolean = True

        Try

            ErrorProvider1.Clear()

            If IsNothing(CB_Pays.SelectedValue) Then
                ErrorProvider1.SetError(CB_Pays, RM.GetString("VinInvalideMsg2"))
                Beep()
                bAllOK = False
            End If

            If String.IsNullOrEmpty(strDomaineCurrent) Then

                ErrorProvider1.SetError(TXT_Domaine, RM.GetString("VinInvalideMsg1"))
                Beep()
                bAllOK = False

            ElseIf Me.Tag = "AddVin" Then
                With Init.f.CaveDataSet.dt_Vins
                    ' Single quotes are doubled for the DataTable filter syntax, e.g. L'Arche
                    ' becomes 'L''Arche'.
                    Dim beExistVin As Boolean = .Select("Domaine = '" & strDomaineCurrent.Replace("'", "''") & "'").Count > 0
                    If beExistVin Then
                        ErrorProvider1.SetError(TXT_Domaine, RM.GetString("VinInvalideMsg3"))
                        Beep()
                        bAllOK = False
                    End If
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "IsVinValid")
            bAllOK = False
        End Try

        Return bAllOK

    End Function

#End Region

#Region "Edition du champ Complements"

    Private Sub BoldToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BoldToolStripMenuItem.Click

        ' SelectionFont is Nothing when the selection mixes fonts, and the toggle is then skipped.
        If TXT_Complements.SelectionFont IsNot Nothing Then
            Dim oldfont As Font = TXT_Complements.SelectionFont
            ' Xor flips only the bold bit and keeps the other styles, e.g. Bold+Italic gives
            ' Italic.
            Dim newfont As New Font(oldfont.FontFamily, oldfont.Size, (oldfont.Style Xor FontStyle.Bold))
            TXT_Complements.SelectionFont = newfont
        End If

    End Sub

    Private Sub ItalicToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ItalicToolStripMenuItem.Click

        If TXT_Complements.SelectionFont IsNot Nothing Then
            Dim oldfont As Font = TXT_Complements.SelectionFont
            Dim newfont As New Font(oldfont.FontFamily, oldfont.Size, (oldfont.Style Xor FontStyle.Italic))
            TXT_Complements.SelectionFont = newfont
        End If

    End Sub

    Private Sub UnderlineToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UnderlineToolStripMenuItem.Click

        If TXT_Complements.SelectionFont IsNot Nothing Then
            Dim oldfont As Font = TXT_Complements.SelectionFont
            Dim newfont As New Font(oldfont.FontFamily, oldfont.Size, (oldfont.Style Xor FontStyle.Underline))
            TXT_Complements.SelectionFont = newfont
        End If

    End Sub

    Private Sub FontColorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FontColorToolStripMenuItem.Click

        ' The dialog starts from the box's overall fore colour, not the selection's colour, and
        ' only the selection is recoloured on OK.
        ColorDialog1.Color = TXT_Complements.ForeColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TXT_Complements.SelectionColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub LeftToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles LeftToolStripMenuItem.Click

        ' Alignment applies to the selected paragraphs; the other two alignment items are
        ' unchecked so at most one of the three shows as checked.
        TXT_Complements.SelectionAlignment = HorizontalAlignment.Left
        CenterToolStripMenuItem.Checked = False
        RightToolStripMenuItem.Checked = False

    End Sub

    Private Sub CenterToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles CenterToolStripMenuItem.Click

        TXT_Complements.SelectionAlignment = HorizontalAlignment.Center
        LeftToolStripMenuItem.Checked = False
        RightToolStripMenuItem.Checked = False

    End Sub

    Private Sub RightToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles RightToolStripMenuItem.Click

        TXT_Complements.SelectionAlignment = HorizontalAlignment.Right
        LeftToolStripMenuItem.Checked = False
        CenterToolStripMenuItem.Checked = False

    End Sub

    Private Sub BulletsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BulletsToolStripMenuItem.Click

        ' Toggles bullets on the selected paragraphs according to the current selection's state.
        TXT_Complements.SelectionBullet = Not TXT_Complements.SelectionBullet

    End Sub

    Private Sub Link_Clicked(sender As Object, e As LinkClickedEventArgs) Handles TXT_Complements.LinkClicked
        ' Link clicks in the notes pass the clicked link text to Util.OuvrirLien.
        Util.OuvrirLien(e.LinkText)
    End Sub

#End Region

End Class
