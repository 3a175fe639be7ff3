' Dialog that adds or renames a region, keyed by its Tag: the text "AddRegion" means a new row,
' and any other value is read as the region's key. Load sets up the resource lookup, fills the
' regions table and, when editing, shows the current name. OK validates the fields, writes the
' name with its first letter upper case into a new or found row, and saves the table through the
' adapter. Cancel clears Tag, text and errors before closing.
Option Compare Text

Public Class FORM_Region

    ''' <summary>
    ''' Stays Nothing until Load runs, yet the validation and save error paths read it, so Load must
    ''' come first.
    ''' </summary>
    Private RM As Resources.ResourceManager = Nothing

#Region "Form"
    ''' <summary>
    ''' Au chargement de la form
    ''' </summary>
    Private Sub FORM_Region_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resource base name is the product name plus ".Lang", read from this form's assembly.
        RM = New Resources.ResourceManager([String].Concat(Application.ProductName, ".Lang"), GetType(FORM_Region).Assembly)

        Me.ta_Regions.Connection.ConnectionString = strDatabaseCon
        Me.ta_Regions.Fill(CaveDataSet.dt_Regions)

        ' Option Compare Text makes this test ignore case. Any other Tag must convert to a number,
        ' or CLng throws.
        If (Me.Tag.ToString) <> ("AddRegion") Then

            ' If no row has this key, Item is called on Nothing and throws.
            Me.TXT_Region.Text = CType(CaveDataSet.dt_Regions.FindByN_region(CLng(Me.Tag.ToString)).Item("Region"), String)

        End If
    End Sub
#End Region

#Region "Bouton"
    ''' <summary>
    ''' Bouton valider : savegarder
    ''' </summary>
    Private Sub BT_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OK.Click
        Dim rowRegion As DataRow

        ' On failed validation nothing is saved and DialogResult is not set, so the dialog stays
        ' open.
        If IsRegionValid() Then
            Try
                ' Compacte la table
                CompacteTable("t_Regions", "N_region")

                rowRegion = Nothing
                With CaveDataSet.dt_Regions
                    Select Case (Me.Tag.ToString)
                        Case "AddRegion" ' Insert Record
                            rowRegion = .NewRow
                            ' Example: "  pARIS" trims to "pARIS", then gives "P" & "aris" =
                            ' "Paris". A one-letter name works, because Substring(1) returns "".
                            ' Trailing spaces are kept.
                            rowRegion("Region") = (Me.TXT_Region.Text.TrimStart(" ").Substring(0, 1).ToUpper) & (Me.TXT_Region.Text.TrimStart(" ").Substring(1).ToLower)
                            ' The country key comes from the combo box on FORM_Référence, not from
                            ' this form.
                            rowRegion("N_pays") = FORM_Référence.CB_Pays.SelectedValue
                            .Rows.Add(rowRegion)

                        Case Else
                            ' modification de lenregistrement
                            rowRegion = .Rows.Find(CType(Me.Tag, Integer))
                            rowRegion("Region") = (Me.TXT_Region.Text.TrimStart(" ").Substring(0, 1).ToUpper) & (Me.TXT_Region.Text.TrimStart(" ").Substring(1).ToLower)
                    End Select
                End With
                Me.ta_Regions.Update(CaveDataSet.dt_Regions)

                Me.Tag = Nothing
                Me.TXT_Region.Clear()
                Me.DialogResult = DialogResult.OK
            Catch ex As Exception
                ' A duplicate is detected only by this text in the stack trace. Every other error
                ' shows the full exception, and the dialog stays open.
                If ex.StackTrace.Contains("UniqueConstraint") Then
                    ' Alerte region non unique
                    MessageBox.Show(RM.GetString("RegionNotUnique"), "FORM_Region/BT_OK_Click")
                Else
                    MessageBox.Show(ex.ToString, "FORM_Region/BT_OK_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End Try


        End If
    End Sub

    ''' <summary>
    ''' Bouton annuler : pas de sauvegarde
    ''' </summary>
    Private Sub BT_Annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Annuler.Click
        Me.Tag = Nothing
        Me.TXT_Region.Clear()
        Me.ErrorProvider1.Clear()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

#Region "Verif"
    ''' <summary>
    ''' Verifie si les champs de la form sont bien remplis
    ''' </summary>
    ''' <returns>
    ''' Vrai si tout est bon
    ''' Faux si erreurs
    ''' </returns>
    Public Function IsRegionValid() As Boolean
        Dim bTXT_Pays As Boolean
        Dim bTXT_Region As Boolean
        ' Both checks always run, so both empty fields are flagged at once. A region of only spaces
        ' counts as empty.
        Dim bErr As Boolean = True
        Try
            Me.ErrorProvider1.Clear()
            ' Country is only checked for empty text. Unlike the region, spaces alone pass.
            bTXT_Pays = Not (String.IsNullOrEmpty(Me.TXT_Pays.Text))
            bTXT_Region = Not (String.IsNullOrEmpty(Me.TXT_Region.Text.Trim(" "c)))

            If Not bTXT_Pays Then
                Me.ErrorProvider1.SetError(TXT_Pays, RM.GetString("IsRegionValidMsg1"))
                Beep()
                bErr = False
            End If

            If Not bTXT_Region Then
                Me.ErrorProvider1.SetError(TXT_Region, RM.GetString("IsRegionValidMsg1"))
                Beep()
                bErr = False
            End If

        Catch ex As Exception
            ' Any exception here also counts as invalid.
            MessageBox.Show(ex.ToString, "IsRegionValid")
            bErr = False
        End Try
        Return bErr
    End Function
#End Region


End Class
