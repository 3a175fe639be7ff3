''' <summary>
''' Preferences dialog that loads backup, network, display and maintenance settings from the XML
''' config at XMLfullpath into its controls, and writes them back when the user confirms. The load
''' and save handlers each open their own Xmlconfig on that path, so the file on disk is the only
''' state they share. Setting DialogResult in the button handlers closes the dialog when it is shown
''' modally, and tells the caller whether the settings were saved. The checkbox and tab handlers
''' only adjust which controls are enabled or focused.
''' </summary>
Public Class Form_Pref

    ''' <summary>
    ''' Looks up localized strings in the "Lang" resources, with a base name built from the product
    ''' name; used here for the invalid-path error text.
    ''' </summary>
    Private RM As New System.Resources.ResourceManager(System.Windows.Forms.Application.ProductName & ".Lang", GetType(Form_Pref).Assembly)

    Private Sub Form_Pref_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            ' An exception from any assignment below stops the remaining ones, so later controls
            ' keep their designer values.
            Dim objXmlConfig As New Global.SettingsManager.Xmlconfig(XMLfullpath, False)
            TXT_Path.Text = objXmlConfig.Settings("Backup")("BackupPath").Value
            CHK_PeriodicBackup.Checked = objXmlConfig.Settings("Backup")("IsPeriodicBackup").Value
            ' NumericUpDown throws when the stored number lies outside its Minimum..Maximum range,
            ' which lands in the Catch below.
            NUM_BackupFrequency.Value = objXmlConfig.Settings("Backup")("BackupFrequency").Value
            CHK_DeleteOldBackup.Checked = objXmlConfig.Settings("Backup")("IsDeleteOldBackup").Value
            NUM_BackupMaxOldness.Value = objXmlConfig.Settings("Backup")("BackupMaxOldness").Value
            CHK_HasProxy.Checked = objXmlConfig.Settings("Network")("HasProxy").Value
            CHK_Fullscreen.Checked = objXmlConfig.Settings("Display")("FullScreenDisplay").Value
            CB_Currency.SelectedItem = objXmlConfig.Settings("Display")("Currency").Value
            CHK_AutomaticUpdate.Checked = objXmlConfig.Settings("Maintenance")("IsAutomaticUpdate").Value
            CHK_LogPerfOn.Checked = objXmlConfig.Settings("Maintenance")("IsLogPerfo").Value


        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Form_Pref_Load")
        Finally
            ' Runs even when loading fails, so focus always starts on Cancel.
            BT_Annuler.Select()
        End Try

    End Sub

    Private Sub BT_Path_Click(sender As System.Object, e As System.EventArgs) Handles BT_Path.Click

        ' Cancelling the browser leaves the current path text unchanged.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TXT_Path.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub CHK_PeriodicBackup_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CHK_PeriodicBackup.CheckedChanged

        ' This only fires when Checked actually changes, so after load the field follows the
        ' checkbox only if the stored value differs from the designer's initial one.
        NUM_BackupFrequency.Enabled = CHK_PeriodicBackup.Checked

    End Sub

    Private Sub CHK_DeleteOldBackup_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CHK_DeleteOldBackup.CheckedChanged

        NUM_BackupMaxOldness.Enabled = CHK_DeleteOldBackup.Checked

    End Sub

    Private Sub TB_Network_Enter(sender As System.Object, e As System.EventArgs) Handles TB_Network.Enter

        ' Enter fires when focus moves into this tab page, so the first checkbox takes focus.
        CHK_HasProxy.Select()

    End Sub

    Private Sub TB_Display_Enter(sender As System.Object, e As System.EventArgs) Handles TB_Display.Enter

        CHK_Fullscreen.Select()

    End Sub

    Private Sub TB_Maintenance_Enter(sender As System.Object, e As System.EventArgs) Handles TB_Maintenance.Enter

        CHK_AutomaticUpdate.Select()

    End Sub

    Private Sub BT_Annuler_Click(sender As System.Object, e As System.EventArgs) Handles BT_Annuler.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub BT_Valider_Click(sender As System.Object, e As System.EventArgs) Handles BT_Valider.Click

        Try
            Dim objXmlConfig As New Global.SettingsManager.Xmlconfig(XMLfullpath, False)

            'Enregistrement des paramètres
            ErrorProvider1.Clear()
            ' An invalid path exits before any value is written or saved, and leaves DialogResult
            ' unset, so the dialog stays open showing the error.
            If IsValidPath(TXT_Path.Text) Then
                objXmlConfig.Settings("Backup")("BackupPath").Value = TXT_Path.Text
            Else
                ErrorProvider1.SetError(TXT_Path, RM.GetString("TXT_PathUnvalidFolder"))
                Beep()
                Exit Sub
            End If

            objXmlConfig.Settings("Backup")("IsPeriodicBackup").Value = CHK_PeriodicBackup.Checked
            objXmlConfig.Settings("Backup")("BackupFrequency").Value = NUM_BackupFrequency.Value
            objXmlConfig.Settings("Backup")("IsDeleteOldBackup").Value = CHK_DeleteOldBackup.Checked
            objXmlConfig.Settings("Backup")("BackupMaxOldness").Value = NUM_BackupMaxOldness.Value
            objXmlConfig.Settings("Network")("HasProxy").Value = CHK_HasProxy.Checked
            objXmlConfig.Settings("Display")("FullScreenDisplay").Value = CHK_Fullscreen.Checked
            objXmlConfig.Settings("Display")("Currency").Value = CStr(CB_Currency.SelectedItem)
            ' The in-memory currency changes before Save, so a failing Save leaves it out of step
            ' with the file.
            MyCurrency = CStr(CB_Currency.SelectedItem)

            objXmlConfig.Settings("Maintenance")("IsLogPerfo").Value = CHK_LogPerfOn.Checked
            objXmlConfig.Settings("Maintenance")("IsAutomaticUpdate").Value = CHK_AutomaticUpdate.Checked
            'Ecriture
            objXmlConfig.Save(XMLfullpath)

            ' This is only reached after Save succeeds; an exception keeps the dialog open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "BT_Valider_Click")
        End Try
    End Sub
End Class
