<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Pref
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Pref))
        Me.TC_Prefs = New System.Windows.Forms.TabControl()
        Me.TB_Backup = New System.Windows.Forms.TabPage()
        Me.BT_Path = New System.Windows.Forms.Button()
        Me.CHK_PeriodicBackup = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NUM_BackupMaxOldness = New NumericUpDownWithUserEdit()
        Me.CHK_DeleteOldBackup = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NUM_BackupFrequency = New NumericUpDownWithUserEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXT_Path = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB_Network = New System.Windows.Forms.TabPage()
        Me.CHK_HasProxy = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_Display = New System.Windows.Forms.TabPage()
        Me.LB_Currency = New System.Windows.Forms.Label()
        Me.CB_Currency = New System.Windows.Forms.ComboBox()
        Me.CHK_Fullscreen = New System.Windows.Forms.CheckBox()
        Me.TB_Maintenance = New System.Windows.Forms.TabPage()
        Me.CHK_LogPerfOn = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CHK_AutomaticUpdate = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BT_Valider = New System.Windows.Forms.Button()
        Me.BT_Annuler = New System.Windows.Forms.Button()
        Me.CHMFile = New System.Windows.Forms.HelpProvider()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TC_Prefs.SuspendLayout()
        Me.TB_Backup.SuspendLayout()
        CType(Me.NUM_BackupMaxOldness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM_BackupFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TB_Network.SuspendLayout()
        Me.TB_Display.SuspendLayout()
        Me.TB_Maintenance.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC_Prefs
        '
        Me.TC_Prefs.Controls.Add(Me.TB_Backup)
        Me.TC_Prefs.Controls.Add(Me.TB_Network)
        Me.TC_Prefs.Controls.Add(Me.TB_Display)
        Me.TC_Prefs.Controls.Add(Me.TB_Maintenance)
        resources.ApplyResources(Me.TC_Prefs, "TC_Prefs")
        Me.TC_Prefs.Multiline = True
        Me.TC_Prefs.Name = "TC_Prefs"
        Me.TC_Prefs.SelectedIndex = 0
        Me.CHMFile.SetShowHelp(Me.TC_Prefs, CType(resources.GetObject("TC_Prefs.ShowHelp"), Boolean))
        Me.TC_Prefs.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'TB_Backup
        '
        Me.TB_Backup.Controls.Add(Me.BT_Path)
        Me.TB_Backup.Controls.Add(Me.CHK_PeriodicBackup)
        Me.TB_Backup.Controls.Add(Me.Label9)
        Me.TB_Backup.Controls.Add(Me.NUM_BackupMaxOldness)
        Me.TB_Backup.Controls.Add(Me.CHK_DeleteOldBackup)
        Me.TB_Backup.Controls.Add(Me.Label8)
        Me.TB_Backup.Controls.Add(Me.NUM_BackupFrequency)
        Me.TB_Backup.Controls.Add(Me.Label6)
        Me.TB_Backup.Controls.Add(Me.TXT_Path)
        Me.TB_Backup.Controls.Add(Me.Label5)
        Me.CHMFile.SetHelpKeyword(Me.TB_Backup, resources.GetString("TB_Backup.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TB_Backup, CType(resources.GetObject("TB_Backup.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        resources.ApplyResources(Me.TB_Backup, "TB_Backup")
        Me.TB_Backup.Name = "TB_Backup"
        Me.CHMFile.SetShowHelp(Me.TB_Backup, CType(resources.GetObject("TB_Backup.ShowHelp"), Boolean))
        Me.TB_Backup.UseVisualStyleBackColor = True
        '
        'BT_Path
        '
        Me.CHMFile.SetHelpKeyword(Me.BT_Path, resources.GetString("BT_Path.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Path, CType(resources.GetObject("BT_Path.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BT_Path.Image = My.Resources.Resources.icon_directory_open
        resources.ApplyResources(Me.BT_Path, "BT_Path")
        Me.BT_Path.Name = "BT_Path"
        Me.CHMFile.SetShowHelp(Me.BT_Path, CType(resources.GetObject("BT_Path.ShowHelp"), Boolean))
        Me.BT_Path.UseVisualStyleBackColor = True
        '
        'CHK_PeriodicBackup
        '
        resources.ApplyResources(Me.CHK_PeriodicBackup, "CHK_PeriodicBackup")
        Me.CHMFile.SetHelpKeyword(Me.CHK_PeriodicBackup, resources.GetString("CHK_PeriodicBackup.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CHK_PeriodicBackup, CType(resources.GetObject("CHK_PeriodicBackup.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHK_PeriodicBackup.Name = "CHK_PeriodicBackup"
        Me.CHMFile.SetShowHelp(Me.CHK_PeriodicBackup, CType(resources.GetObject("CHK_PeriodicBackup.ShowHelp"), Boolean))
        Me.CHK_PeriodicBackup.UseVisualStyleBackColor = True
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.CHMFile.SetShowHelp(Me.Label9, CType(resources.GetObject("Label9.ShowHelp"), Boolean))
        '
        'NUM_BackupMaxOldness
        '
        resources.ApplyResources(Me.NUM_BackupMaxOldness, "NUM_BackupMaxOldness")
        Me.CHMFile.SetHelpKeyword(Me.NUM_BackupMaxOldness, resources.GetString("NUM_BackupMaxOldness.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.NUM_BackupMaxOldness, CType(resources.GetObject("NUM_BackupMaxOldness.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.NUM_BackupMaxOldness.Name = "NUM_BackupMaxOldness"
        Me.CHMFile.SetShowHelp(Me.NUM_BackupMaxOldness, CType(resources.GetObject("NUM_BackupMaxOldness.ShowHelp"), Boolean))
        '
        'CHK_DeleteOldBackup
        '
        resources.ApplyResources(Me.CHK_DeleteOldBackup, "CHK_DeleteOldBackup")
        Me.CHMFile.SetHelpKeyword(Me.CHK_DeleteOldBackup, resources.GetString("CHK_DeleteOldBackup.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CHK_DeleteOldBackup, CType(resources.GetObject("CHK_DeleteOldBackup.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHK_DeleteOldBackup.Name = "CHK_DeleteOldBackup"
        Me.CHMFile.SetShowHelp(Me.CHK_DeleteOldBackup, CType(resources.GetObject("CHK_DeleteOldBackup.ShowHelp"), Boolean))
        Me.CHK_DeleteOldBackup.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        Me.CHMFile.SetShowHelp(Me.Label8, CType(resources.GetObject("Label8.ShowHelp"), Boolean))
        '
        'NUM_BackupFrequency
        '
        resources.ApplyResources(Me.NUM_BackupFrequency, "NUM_BackupFrequency")
        Me.CHMFile.SetHelpKeyword(Me.NUM_BackupFrequency, resources.GetString("NUM_BackupFrequency.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.NUM_BackupFrequency, CType(resources.GetObject("NUM_BackupFrequency.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.NUM_BackupFrequency.Name = "NUM_BackupFrequency"
        Me.CHMFile.SetShowHelp(Me.NUM_BackupFrequency, CType(resources.GetObject("NUM_BackupFrequency.ShowHelp"), Boolean))
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        Me.CHMFile.SetShowHelp(Me.Label6, CType(resources.GetObject("Label6.ShowHelp"), Boolean))
        '
        'TXT_Path
        '
        resources.ApplyResources(Me.TXT_Path, "TXT_Path")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Path, resources.GetString("TXT_Path.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Path, CType(resources.GetObject("TXT_Path.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Path.Name = "TXT_Path"
        Me.CHMFile.SetShowHelp(Me.TXT_Path, CType(resources.GetObject("TXT_Path.ShowHelp"), Boolean))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        Me.CHMFile.SetShowHelp(Me.Label5, CType(resources.GetObject("Label5.ShowHelp"), Boolean))
        '
        'TB_Network
        '
        Me.TB_Network.Controls.Add(Me.CHK_HasProxy)
        Me.TB_Network.Controls.Add(Me.Label7)
        Me.TB_Network.Controls.Add(Me.Label2)
        Me.CHMFile.SetHelpKeyword(Me.TB_Network, resources.GetString("TB_Network.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TB_Network, CType(resources.GetObject("TB_Network.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        resources.ApplyResources(Me.TB_Network, "TB_Network")
        Me.TB_Network.Name = "TB_Network"
        Me.CHMFile.SetShowHelp(Me.TB_Network, CType(resources.GetObject("TB_Network.ShowHelp"), Boolean))
        Me.TB_Network.UseVisualStyleBackColor = True
        '
        'CHK_HasProxy
        '
        resources.ApplyResources(Me.CHK_HasProxy, "CHK_HasProxy")
        Me.CHMFile.SetHelpKeyword(Me.CHK_HasProxy, resources.GetString("CHK_HasProxy.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CHK_HasProxy, CType(resources.GetObject("CHK_HasProxy.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHK_HasProxy.Name = "CHK_HasProxy"
        Me.CHMFile.SetShowHelp(Me.CHK_HasProxy, CType(resources.GetObject("CHK_HasProxy.ShowHelp"), Boolean))
        Me.CHK_HasProxy.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.CHMFile.SetShowHelp(Me.Label7, CType(resources.GetObject("Label7.ShowHelp"), Boolean))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.CHMFile.SetShowHelp(Me.Label2, CType(resources.GetObject("Label2.ShowHelp"), Boolean))
        '
        'TB_Display
        '
        Me.TB_Display.Controls.Add(Me.LB_Currency)
        Me.TB_Display.Controls.Add(Me.CB_Currency)
        Me.TB_Display.Controls.Add(Me.CHK_Fullscreen)
        Me.CHMFile.SetHelpKeyword(Me.TB_Display, resources.GetString("TB_Display.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TB_Display, CType(resources.GetObject("TB_Display.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        resources.ApplyResources(Me.TB_Display, "TB_Display")
        Me.TB_Display.Name = "TB_Display"
        Me.CHMFile.SetShowHelp(Me.TB_Display, CType(resources.GetObject("TB_Display.ShowHelp"), Boolean))
        Me.TB_Display.UseVisualStyleBackColor = True
        '
        'LB_Currency
        '
        resources.ApplyResources(Me.LB_Currency, "LB_Currency")
        Me.LB_Currency.Name = "LB_Currency"
        Me.CHMFile.SetShowHelp(Me.LB_Currency, CType(resources.GetObject("LB_Currency.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.LB_Currency, resources.GetString("LB_Currency.ToolTip"))
        '
        'CB_Currency
        '
        Me.CB_Currency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Currency.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Currency, resources.GetString("CB_Currency.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Currency, CType(resources.GetObject("CB_Currency.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Currency.Items.AddRange(New Object() {resources.GetString("CB_Currency.Items"), resources.GetString("CB_Currency.Items1"), resources.GetString("CB_Currency.Items2"), resources.GetString("CB_Currency.Items3")})
        resources.ApplyResources(Me.CB_Currency, "CB_Currency")
        Me.CB_Currency.Name = "CB_Currency"
        Me.CHMFile.SetShowHelp(Me.CB_Currency, CType(resources.GetObject("CB_Currency.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.CB_Currency, resources.GetString("CB_Currency.ToolTip"))
        '
        'CHK_Fullscreen
        '
        resources.ApplyResources(Me.CHK_Fullscreen, "CHK_Fullscreen")
        Me.CHMFile.SetHelpKeyword(Me.CHK_Fullscreen, resources.GetString("CHK_Fullscreen.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CHK_Fullscreen, CType(resources.GetObject("CHK_Fullscreen.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHK_Fullscreen.Name = "CHK_Fullscreen"
        Me.CHMFile.SetShowHelp(Me.CHK_Fullscreen, CType(resources.GetObject("CHK_Fullscreen.ShowHelp"), Boolean))
        Me.CHK_Fullscreen.UseVisualStyleBackColor = True
        '
        'TB_Maintenance
        '
        Me.TB_Maintenance.Controls.Add(Me.CHK_LogPerfOn)
        Me.TB_Maintenance.Controls.Add(Me.Label3)
        Me.TB_Maintenance.Controls.Add(Me.Label1)
        Me.TB_Maintenance.Controls.Add(Me.CHK_AutomaticUpdate)
        Me.CHMFile.SetHelpKeyword(Me.TB_Maintenance, resources.GetString("TB_Maintenance.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TB_Maintenance, CType(resources.GetObject("TB_Maintenance.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        resources.ApplyResources(Me.TB_Maintenance, "TB_Maintenance")
        Me.TB_Maintenance.Name = "TB_Maintenance"
        Me.CHMFile.SetShowHelp(Me.TB_Maintenance, CType(resources.GetObject("TB_Maintenance.ShowHelp"), Boolean))
        Me.TB_Maintenance.UseVisualStyleBackColor = True
        '
        'CHK_LogPerfOn
        '
        resources.ApplyResources(Me.CHK_LogPerfOn, "CHK_LogPerfOn")
        Me.CHMFile.SetHelpKeyword(Me.CHK_LogPerfOn, resources.GetString("CHK_LogPerfOn.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CHK_LogPerfOn, CType(resources.GetObject("CHK_LogPerfOn.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHK_LogPerfOn.Name = "CHK_LogPerfOn"
        Me.CHMFile.SetShowHelp(Me.CHK_LogPerfOn, CType(resources.GetObject("CHK_LogPerfOn.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.CHK_LogPerfOn, resources.GetString("CHK_LogPerfOn.ToolTip"))
        Me.CHK_LogPerfOn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.CHMFile.SetShowHelp(Me.Label3, CType(resources.GetObject("Label3.ShowHelp"), Boolean))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.CHMFile.SetShowHelp(Me.Label1, CType(resources.GetObject("Label1.ShowHelp"), Boolean))
        '
        'CHK_AutomaticUpdate
        '
        resources.ApplyResources(Me.CHK_AutomaticUpdate, "CHK_AutomaticUpdate")
        Me.CHK_AutomaticUpdate.Checked = True
        Me.CHK_AutomaticUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CHMFile.SetHelpKeyword(Me.CHK_AutomaticUpdate, resources.GetString("CHK_AutomaticUpdate.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CHK_AutomaticUpdate, CType(resources.GetObject("CHK_AutomaticUpdate.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHK_AutomaticUpdate.Name = "CHK_AutomaticUpdate"
        Me.CHMFile.SetShowHelp(Me.CHK_AutomaticUpdate, CType(resources.GetObject("CHK_AutomaticUpdate.ShowHelp"), Boolean))
        Me.CHK_AutomaticUpdate.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.BT_Valider, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BT_Annuler, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.CHMFile.SetShowHelp(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.ShowHelp"), Boolean))
        '
        'BT_Valider
        '
        resources.ApplyResources(Me.BT_Valider, "BT_Valider")
        Me.CHMFile.SetHelpKeyword(Me.BT_Valider, resources.GetString("BT_Valider.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Valider, CType(resources.GetObject("BT_Valider.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BT_Valider.Name = "BT_Valider"
        Me.CHMFile.SetShowHelp(Me.BT_Valider, CType(resources.GetObject("BT_Valider.ShowHelp"), Boolean))
        Me.BT_Valider.UseVisualStyleBackColor = True
        '
        'BT_Annuler
        '
        resources.ApplyResources(Me.BT_Annuler, "BT_Annuler")
        Me.BT_Annuler.BackColor = System.Drawing.SystemColors.Control
        Me.BT_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CHMFile.SetHelpKeyword(Me.BT_Annuler, resources.GetString("BT_Annuler.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Annuler, CType(resources.GetObject("BT_Annuler.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BT_Annuler.Name = "BT_Annuler"
        Me.CHMFile.SetShowHelp(Me.BT_Annuler, CType(resources.GetObject("BT_Annuler.ShowHelp"), Boolean))
        Me.BT_Annuler.UseVisualStyleBackColor = False
        '
        'CHMFile
        '
        resources.ApplyResources(Me.CHMFile, "CHMFile")
        '
        'FolderBrowserDialog1
        '
        resources.ApplyResources(Me.FolderBrowserDialog1, "FolderBrowserDialog1")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Form_Pref
        '
        Me.AcceptButton = Me.BT_Valider
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BT_Annuler
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TC_Prefs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.CHMFile.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Pref"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TC_Prefs.ResumeLayout(False)
        Me.TB_Backup.ResumeLayout(False)
        Me.TB_Backup.PerformLayout()
        CType(Me.NUM_BackupMaxOldness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM_BackupFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TB_Network.ResumeLayout(False)
        Me.TB_Network.PerformLayout()
        Me.TB_Display.ResumeLayout(False)
        Me.TB_Display.PerformLayout()
        Me.TB_Maintenance.ResumeLayout(False)
        Me.TB_Maintenance.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TC_Prefs As System.Windows.Forms.TabControl
    Friend WithEvents TB_Network As System.Windows.Forms.TabPage
    Friend WithEvents TB_Backup As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BT_Valider As System.Windows.Forms.Button
    Friend WithEvents BT_Annuler As System.Windows.Forms.Button
    Friend WithEvents CHMFile As System.Windows.Forms.HelpProvider
    Friend WithEvents CHK_PeriodicBackup As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NUM_BackupMaxOldness As System.Windows.Forms.NumericUpDown
    Friend WithEvents CHK_DeleteOldBackup As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NUM_BackupFrequency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TXT_Path As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BT_Path As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_Display As System.Windows.Forms.TabPage
    Friend WithEvents CHK_Fullscreen As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_HasProxy As System.Windows.Forms.CheckBox
    Friend WithEvents TB_Maintenance As System.Windows.Forms.TabPage
    Friend WithEvents CHK_LogPerfOn As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHK_AutomaticUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LB_Currency As System.Windows.Forms.Label
    Friend WithEvents CB_Currency As System.Windows.Forms.ComboBox
End Class
