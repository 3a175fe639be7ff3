<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FORM_Achat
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
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FORM_Achat))
        Me.DTP_DateAchat = New System.Windows.Forms.DateTimePicker()
        Me.LB_DateAchat = New System.Windows.Forms.Label()
        Me.LB_Prix = New System.Windows.Forms.Label()
        Me.NUM_Prix = New NumericUpDownWithUserEdit()
        Me.TXT_LieuAchat = New System.Windows.Forms.TextBox()
        Me.LB_LieuAchat = New System.Windows.Forms.Label()
        Me.NUM_QteAchat = New NumericUpDownWithUserEdit()
        Me.LB_QteAchat = New System.Windows.Forms.Label()
        Me.BT_FermerAchat = New System.Windows.Forms.Button()
        Me.BT_AjouterAchat = New System.Windows.Forms.Button()
        Me.LB_EnregistrementConfirmé = New System.Windows.Forms.Label()
        Me.ta_References = New Obvenix.CaveDataSetTableAdapters.ta_References()
        Me.ta_VinsAchat = New Obvenix.CaveDataSetTableAdapters.ta_VinsAchat()
        Me.CaveDataSet = New CaveDataSet()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CHMFile = New System.Windows.Forms.HelpProvider()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.LB_Devise = New System.Windows.Forms.Label()
        CType(Me.NUM_Prix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM_QteAchat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTP_DateAchat
        '
        resources.ApplyResources(Me.DTP_DateAchat, "DTP_DateAchat")
        Me.DTP_DateAchat.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.CHMFile.SetHelpKeyword(Me.DTP_DateAchat, resources.GetString("DTP_DateAchat.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DTP_DateAchat, CType(resources.GetObject("DTP_DateAchat.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.DTP_DateAchat.Name = "DTP_DateAchat"
        Me.CHMFile.SetShowHelp(Me.DTP_DateAchat, CType(resources.GetObject("DTP_DateAchat.ShowHelp"), Boolean))
        '
        'LB_DateAchat
        '
        resources.ApplyResources(Me.LB_DateAchat, "LB_DateAchat")
        Me.LB_DateAchat.Name = "LB_DateAchat"
        Me.CHMFile.SetShowHelp(Me.LB_DateAchat, CType(resources.GetObject("LB_DateAchat.ShowHelp"), Boolean))
        '
        'LB_Prix
        '
        resources.ApplyResources(Me.LB_Prix, "LB_Prix")
        Me.LB_Prix.Name = "LB_Prix"
        Me.CHMFile.SetShowHelp(Me.LB_Prix, CType(resources.GetObject("LB_Prix.ShowHelp"), Boolean))
        '
        'NUM_Prix
        '
        Me.NUM_Prix.DecimalPlaces = 2
        resources.ApplyResources(Me.NUM_Prix, "NUM_Prix")
        Me.CHMFile.SetHelpKeyword(Me.NUM_Prix, resources.GetString("NUM_Prix.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.NUM_Prix, CType(resources.GetObject("NUM_Prix.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.NUM_Prix.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NUM_Prix.Name = "NUM_Prix"
        Me.CHMFile.SetShowHelp(Me.NUM_Prix, CType(resources.GetObject("NUM_Prix.ShowHelp"), Boolean))
        '
        'TXT_LieuAchat
        '
        resources.ApplyResources(Me.TXT_LieuAchat, "TXT_LieuAchat")
        Me.CHMFile.SetHelpKeyword(Me.TXT_LieuAchat, resources.GetString("TXT_LieuAchat.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_LieuAchat, CType(resources.GetObject("TXT_LieuAchat.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_LieuAchat.Name = "TXT_LieuAchat"
        Me.CHMFile.SetShowHelp(Me.TXT_LieuAchat, CType(resources.GetObject("TXT_LieuAchat.ShowHelp"), Boolean))
        '
        'LB_LieuAchat
        '
        resources.ApplyResources(Me.LB_LieuAchat, "LB_LieuAchat")
        Me.LB_LieuAchat.Name = "LB_LieuAchat"
        Me.CHMFile.SetShowHelp(Me.LB_LieuAchat, CType(resources.GetObject("LB_LieuAchat.ShowHelp"), Boolean))
        '
        'NUM_QteAchat
        '
        resources.ApplyResources(Me.NUM_QteAchat, "NUM_QteAchat")
        Me.CHMFile.SetHelpKeyword(Me.NUM_QteAchat, resources.GetString("NUM_QteAchat.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.NUM_QteAchat, CType(resources.GetObject("NUM_QteAchat.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.NUM_QteAchat.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NUM_QteAchat.Name = "NUM_QteAchat"
        Me.CHMFile.SetShowHelp(Me.NUM_QteAchat, CType(resources.GetObject("NUM_QteAchat.ShowHelp"), Boolean))
        '
        'LB_QteAchat
        '
        resources.ApplyResources(Me.LB_QteAchat, "LB_QteAchat")
        Me.LB_QteAchat.Name = "LB_QteAchat"
        Me.CHMFile.SetShowHelp(Me.LB_QteAchat, CType(resources.GetObject("LB_QteAchat.ShowHelp"), Boolean))
        '
        'BT_FermerAchat
        '
        resources.ApplyResources(Me.BT_FermerAchat, "BT_FermerAchat")
        Me.CHMFile.SetHelpKeyword(Me.BT_FermerAchat, resources.GetString("BT_FermerAchat.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_FermerAchat, CType(resources.GetObject("BT_FermerAchat.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BT_FermerAchat.Name = "BT_FermerAchat"
        Me.CHMFile.SetShowHelp(Me.BT_FermerAchat, CType(resources.GetObject("BT_FermerAchat.ShowHelp"), Boolean))
        Me.BT_FermerAchat.UseVisualStyleBackColor = True
        '
        'BT_AjouterAchat
        '
        resources.ApplyResources(Me.BT_AjouterAchat, "BT_AjouterAchat")
        Me.CHMFile.SetHelpKeyword(Me.BT_AjouterAchat, resources.GetString("BT_AjouterAchat.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_AjouterAchat, CType(resources.GetObject("BT_AjouterAchat.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BT_AjouterAchat.Name = "BT_AjouterAchat"
        Me.CHMFile.SetShowHelp(Me.BT_AjouterAchat, CType(resources.GetObject("BT_AjouterAchat.ShowHelp"), Boolean))
        Me.BT_AjouterAchat.UseVisualStyleBackColor = True
        '
        'LB_EnregistrementConfirmé
        '
        resources.ApplyResources(Me.LB_EnregistrementConfirmé, "LB_EnregistrementConfirmé")
        Me.LB_EnregistrementConfirmé.ForeColor = System.Drawing.Color.Red
        Me.LB_EnregistrementConfirmé.Name = "LB_EnregistrementConfirmé"
        Me.CHMFile.SetShowHelp(Me.LB_EnregistrementConfirmé, CType(resources.GetObject("LB_EnregistrementConfirmé.ShowHelp"), Boolean))
        '
        'ta_References
        '
        Me.ta_References.ClearBeforeFill = True
        '
        'ta_VinsAchat
        '
        Me.ta_VinsAchat.ClearBeforeFill = True
        '
        'CaveDataSet
        '
        Me.CaveDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.BT_AjouterAchat, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BT_FermerAchat, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.CHMFile.SetShowHelp(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.ShowHelp"), Boolean))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Name = "Label1"
        Me.CHMFile.SetShowHelp(Me.Label1, CType(resources.GetObject("Label1.ShowHelp"), Boolean))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Name = "Label2"
        Me.CHMFile.SetShowHelp(Me.Label2, CType(resources.GetObject("Label2.ShowHelp"), Boolean))
        '
        'CHMFile
        '
        resources.ApplyResources(Me.CHMFile, "CHMFile")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'LB_Devise
        '
        resources.ApplyResources(Me.LB_Devise, "LB_Devise")
        Me.LB_Devise.Name = "LB_Devise"
        '
        'FORM_Achat
        '
        Me.AcceptButton = Me.BT_AjouterAchat
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LB_Devise)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.LB_EnregistrementConfirmé)
        Me.Controls.Add(Me.NUM_QteAchat)
        Me.Controls.Add(Me.LB_QteAchat)
        Me.Controls.Add(Me.TXT_LieuAchat)
        Me.Controls.Add(Me.LB_LieuAchat)
        Me.Controls.Add(Me.NUM_Prix)
        Me.Controls.Add(Me.LB_Prix)
        Me.Controls.Add(Me.LB_DateAchat)
        Me.Controls.Add(Me.DTP_DateAchat)
        Me.CHMFile.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FORM_Achat"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        CType(Me.NUM_Prix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM_QteAchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DTP_DateAchat As System.Windows.Forms.DateTimePicker
    Friend WithEvents LB_DateAchat As System.Windows.Forms.Label
    Friend WithEvents LB_Prix As System.Windows.Forms.Label
    Friend WithEvents NUM_Prix As System.Windows.Forms.NumericUpDown
    Friend WithEvents TXT_LieuAchat As System.Windows.Forms.TextBox
    Friend WithEvents LB_LieuAchat As System.Windows.Forms.Label
    Friend WithEvents NUM_QteAchat As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB_QteAchat As System.Windows.Forms.Label
    Friend WithEvents BT_FermerAchat As System.Windows.Forms.Button
    Friend WithEvents BT_AjouterAchat As System.Windows.Forms.Button
    Friend WithEvents LB_EnregistrementConfirmé As System.Windows.Forms.Label
    Friend WithEvents ta_References As Obvenix.CaveDataSetTableAdapters.ta_References
    Friend WithEvents ta_VinsAchat As Obvenix.CaveDataSetTableAdapters.ta_VinsAchat
    Friend WithEvents CaveDataSet As CaveDataSet
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CHMFile As System.Windows.Forms.HelpProvider
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents LB_Devise As System.Windows.Forms.Label
End Class
