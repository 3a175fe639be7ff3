' Records a purchase (date, price, place, quantity) for the reference held in the form's Tag by
' adding a row to the dataset's purchase table and writing it to the database through its table
' adapter. Loading points both adapters at the shared connection string, fills references and
' purchases, and resets Init.AchatSaved to 0. A save sets that flag to 1 and marks two main-form
' menu items' Tags, while closing without a save asks for confirmation and sets the flag to 2 on
' OK.
Option Compare Text
Imports System.Resources
Imports System.Threading

Public Class FORM_Achat

    ''' <summary>
    ''' Created in Load; the close and validation messages read their text from it.
    ''' </summary>
    Dim RM As ResourceManager = Nothing

    Private Sub Form_Achat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init.AchatSaved = 0
        'With Assembly having your code 
        RM = New ResourceManager( _
            Application.ProductName & ".Lang", _
            GetType(FORM_Achat).Assembly)
        LB_Devise.Text = Init.MyCurrency
        Try
            Me.ta_References.Connection.ConnectionString = Init.strDatabaseCon
            Me.ta_VinsAchat.Connection.ConnectionString = Init.strDatabaseCon
            Me.ta_References.Fill(Me.CaveDataSet.dt_References)
            Me.ta_VinsAchat.Fill(Me.CaveDataSet.dt_VinsAchat)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Form_Achat_Load")
        End Try
    End Sub

    Private Sub BT_AjouterAchat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_AjouterAchat.Click
        If IsAchatValid() Then
            Try
                Util.CompacteTable("t_VinsAchat", "N_achat")
                Dim dRow As DataRow = Nothing
                With CaveDataSet.dt_VinsAchat
                    dRow = .NewRow
                    dRow.Item("N_ref") = Me.Tag
                    ' The date is stored as text with the time forced to midnight, so any time of
                    ' day picked becomes 00:00:00 of that day.
                    dRow.Item("DateAchat") = DTP_DateAchat.Value.ToString("yyyy-MM-dd 00:00:00")
                    dRow.Item("Prix") = NUM_Prix.Value
                    dRow.Item("LieuAchat") = TXT_LieuAchat.Text
                    dRow.Item("QteAchat") = NUM_QteAchat.Value
                    .Rows.Add(dRow)
                    ' Only this adapter call writes the new row to the database; Rows.Add alone
                    ' changes just the in-memory table.
                    Me.ta_VinsAchat.Update(CType(Me.CaveDataSet.dt_VinsAchat, Obvenix.CaveDataSet.dt_VinsAchatDataTable))
                    LB_EnregistrementConfirmé.Visible = True
                    LB_EnregistrementConfirmé.Refresh()
                    ' Refresh paints the label immediately, and this sleep blocks the UI thread
                    ' for half a second so it stays visible before being hidden.
                    Thread.Sleep(500)
                    LB_EnregistrementConfirmé.Visible = False
                    ' A value of 1 lets the close button skip its confirmation prompt.
                    Init.AchatSaved = 1
                    DTP_DateAchat.Value = DateTime.Today
                    NUM_Prix.Value = 0
                    TXT_LieuAchat.Clear()
                    NUM_QteAchat.Value = 0
                    Init.f.TSI_AjouterVin.Tag = "Liaisons à mettre à jour"
                    Init.f.TSI_AjouterReference.Tag = "Liaisons à mettre à jour"
                End With
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "BT_AjouterAchat_Click")
            End Try
        End If
    End Sub

    Private Sub BT_FermerAchat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_FermerAchat.Click
        Dim t As String = Me.Tag.ToString
        Dim bAjouterVin As Boolean
        bAjouterVin = (Strings.Left(t, 6) = "N_vin=")
        ' With the flag at 0 a prompt appears; Cancel keeps the form open, while OK sets 2 and
        ' continues closing.
        If Init.AchatSaved <> 1 Then
            If MessageBox.Show(RM.GetString("BT_FermerAchat_ClickMsg1"), RM.GetString("BT_FermerAchat_ClickMsg2"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            Else
                Init.AchatSaved = 2
            End If
        End If
        Me.Tag = Nothing
        Me.Close()
    End Sub

    Function IsAchatValid() As Boolean
        Try
            ErrorProvider1.Clear()
            ' Zero or negative quantities are rejected, marking the quantity control with an error
            ' and beeping, so no row is added.
            If (NUM_QteAchat.Value <= 0) Then
                ErrorProvider1.SetError(NUM_QteAchat, RM.GetString("AchatInvalideMsg1"))
                Beep()
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "IsAchatValid")
            Return False
        End Try
    End Function

End Class
