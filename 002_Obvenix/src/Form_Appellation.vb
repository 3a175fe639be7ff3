' Dialog for adding or renaming a wine appellation, chosen by the form's Tag: either
' "AddAppellation" or the key of the row to edit. Load fills the appellations table and pre-fills
' the name. OK validates, writes the row through the table adapter, then resets the form and
' closes with OK. Option Compare Text makes the Tag comparisons case-insensitive.
Option Compare Text
Public Class FORM_Appellation
    Dim RM As Resources.ResourceManager = Nothing
    Private Sub FORM_Appellation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Created in Load because the validation and error messages in OK read their strings from
        ' it.
        RM = New Resources.ResourceManager(Application.ProductName & ".Lang", GetType(FORM_Appellation).Assembly)
        ta_Appellations.Connection.ConnectionString = Init.strDatabaseCon
        ta_Appellations.Fill(CaveDataSet.dt_Appellations)

        ' Any Tag other than the add marker must parse as a row key, or CLng throws.
        If Me.Tag.ToString <> "AddAppellation" Then
            TXT_Appellation.Text = CStr(CaveDataSet.dt_Appellations.FindByN_appellation(CLng(Me.Tag.ToString))("Appellation"))
        End If
    End Sub

    Private Sub BT_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OK.Click
        If IsAppellationValid() Then
            Try
                Util.CompacteTable("t_Appellations", "N_appellation")
                Dim DR As DataRow = Nothing
                Dim dt As DataTable = CaveDataSet.dt_Appellations
                Select Case Me.Tag.ToString
                    Case Is <> "AddAppellation"
                        DR = dt.Rows.Find(CInt(Me.Tag))
                        ' The name is trimmed of leading spaces only, then given a capital first
                        ' letter with the rest lowercased; "  côtes DU rhône" becomes "Côtes du
                        ' rhône". Validation has already rejected blank text, so Substring(0, 1)
                        ' has a character to read.
                        DR("Appellation") = TXT_Appellation.Text.TrimStart(" "c).Substring(0, 1).ToUpper & TXT_Appellation.Text.TrimStart(" "c).Substring(1).ToLower
                    Case Else
                        DR = dt.NewRow
                        DR("Appellation") = TXT_Appellation.Text.TrimStart(" "c).Substring(0, 1).ToUpper & TXT_Appellation.Text.TrimStart(" "c).Substring(1).ToLower
                        ' The new row takes its region from the region list selected on the
                        ' reference form.
                        DR("N_region") = FORM_Référence.LIST_Regions.SelectedValue
                        dt.Rows.Add(DR)
                End Select

                ta_Appellations.Update(CType(dt, CaveDataSet.dt_AppellationsDataTable))
                Me.Tag = Nothing
                TXT_Appellation.Clear()
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' A duplicate name is recognised by "UniqueConstraint" in the stack trace and gets
                ' a localized message; any other error shows its full text.
                If ex.StackTrace.Contains("UniqueConstraint") Then
                    MessageBox.Show(RM.GetString("AppellationNotUnique"), "FORM_Appellation/BT_OK_Click")
                Else
                    MessageBox.Show(ex.ToString, "FORM_Appellation/BT_OK_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        End If
    End Sub

    Private Sub BT_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Annuler.Click
        Me.Tag = Nothing
        TXT_Appellation.Clear()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Checks both fields every time, so each field's error marker is set or cleared. Region only
    ''' has to be non-empty, while the appellation must also contain a non-space character.
    ''' </summary>
    Public Function IsAppellationValid() As Boolean
        IsAppellationValid = True
        Try
            Dim IsRegion As Boolean = Not String.IsNullOrEmpty(TXT_Region.Text)
            Dim IsNomAppellation As Boolean = Not String.IsNullOrWhiteSpace(TXT_Appellation.Text)

            If Not IsRegion Then
                ErrorProvider1.SetError(TXT_Region, RM.GetString("IsAppellationValidMsg1"))
                Beep()
                IsAppellationValid = False
            Else
                ErrorProvider1.SetError(TXT_Region, "")
            End If
            If Not IsNomAppellation Then
                ErrorProvider1.SetError(TXT_Appellation, RM.GetString("IsAppellationValidMsg1"))
                Beep()
                IsAppellationValid = False
            Else
                ErrorProvider1.SetError(TXT_Appellation, "")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "IsRegionValid")
            Return False
        End Try
    End Function
End Class
