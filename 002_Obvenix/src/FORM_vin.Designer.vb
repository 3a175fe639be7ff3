<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FORM_Vin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FORM_Vin))
        Me.TXT_Domaine = New System.Windows.Forms.TextBox()
        Me.LB_Domaine = New System.Windows.Forms.Label()
        Me.LB_Proprio = New System.Windows.Forms.Label()
        Me.TXT_Proprio = New System.Windows.Forms.TextBox()
        Me.LB_Pays = New System.Windows.Forms.Label()
        Me.LB_Complements = New System.Windows.Forms.Label()
        Me.bs_Couleurs = New System.Windows.Forms.BindingSource(Me.components)
        Me.CaveDataSet = New Obvenix.CaveDataSet()
        Me.CMS_Régions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SupprimerLaRégionSélectionnéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bs_Regions = New System.Windows.Forms.BindingSource(Me.components)
        Me.CMS_Appellations = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.bs_Appellations = New System.Windows.Forms.BindingSource(Me.components)
        Me.ta_Vins = New Obvenix.CaveDataSetTableAdapters.ta_Vins()
        Me.ta_Pays = New Obvenix.CaveDataSetTableAdapters.ta_Pays()
        Me.BT_OK = New System.Windows.Forms.Button()
        Me.BT_Annuler = New System.Windows.Forms.Button()
        Me.InfoBulle = New System.Windows.Forms.ToolTip(Me.components)
        Me.LB_EnregistrementConfirmé = New System.Windows.Forms.Label()
        Me.CB_Pays = New System.Windows.Forms.ComboBox()
        Me.bs_Pays = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TXT_Complements = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BoldToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.ItalicToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.UnderlineToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.FontColorToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.LeftToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.CenterToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.RightToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.BulletsToolStripMenuItem = New System.Windows.Forms.ToolStripButton()
        Me.bs_Format = New System.Windows.Forms.BindingSource(Me.components)
        Me.CHMFile = New System.Windows.Forms.HelpProvider()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.bs_Couleurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_Régions.SuspendLayout()
        CType(Me.bs_Regions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_Appellations.SuspendLayout()
        CType(Me.bs_Appellations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_Pays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.bs_Format, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TXT_Domaine
        '
        resources.ApplyResources(Me.TXT_Domaine, "TXT_Domaine")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Domaine, resources.GetString("TXT_Domaine.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Domaine, CType(resources.GetObject("TXT_Domaine.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Domaine.Name = "TXT_Domaine"
        Me.CHMFile.SetShowHelp(Me.TXT_Domaine, CType(resources.GetObject("TXT_Domaine.ShowHelp"), Boolean))
        '
        'LB_Domaine
        '
        resources.ApplyResources(Me.LB_Domaine, "LB_Domaine")
        Me.LB_Domaine.Name = "LB_Domaine"
        Me.CHMFile.SetShowHelp(Me.LB_Domaine, CType(resources.GetObject("LB_Domaine.ShowHelp"), Boolean))
        '
        'LB_Proprio
        '
        resources.ApplyResources(Me.LB_Proprio, "LB_Proprio")
        Me.LB_Proprio.Name = "LB_Proprio"
        Me.CHMFile.SetShowHelp(Me.LB_Proprio, CType(resources.GetObject("LB_Proprio.ShowHelp"), Boolean))
        '
        'TXT_Proprio
        '
        resources.ApplyResources(Me.TXT_Proprio, "TXT_Proprio")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Proprio, resources.GetString("TXT_Proprio.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Proprio, CType(resources.GetObject("TXT_Proprio.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Proprio.Name = "TXT_Proprio"
        Me.CHMFile.SetShowHelp(Me.TXT_Proprio, CType(resources.GetObject("TXT_Proprio.ShowHelp"), Boolean))
        '
        'LB_Pays
        '
        resources.ApplyResources(Me.LB_Pays, "LB_Pays")
        Me.LB_Pays.Name = "LB_Pays"
        Me.CHMFile.SetShowHelp(Me.LB_Pays, CType(resources.GetObject("LB_Pays.ShowHelp"), Boolean))
        '
        'LB_Complements
        '
        resources.ApplyResources(Me.LB_Complements, "LB_Complements")
        Me.LB_Complements.Name = "LB_Complements"
        Me.CHMFile.SetShowHelp(Me.LB_Complements, CType(resources.GetObject("LB_Complements.ShowHelp"), Boolean))
        '
        'bs_Couleurs
        '
        Me.bs_Couleurs.DataMember = "dt_Couleurs"
        Me.bs_Couleurs.DataSource = Me.CaveDataSet
        '
        'CaveDataSet
        '
        Me.CaveDataSet.DataSetName = "CaveDataSet"
        Me.CaveDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CMS_Régions
        '
        Me.CMS_Régions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SupprimerLaRégionSélectionnéeToolStripMenuItem})
        Me.CMS_Régions.Name = "CMS_Régions"
        Me.CHMFile.SetShowHelp(Me.CMS_Régions, CType(resources.GetObject("CMS_Régions.ShowHelp"), Boolean))
        resources.ApplyResources(Me.CMS_Régions, "CMS_Régions")
        '
        'SupprimerLaRégionSélectionnéeToolStripMenuItem
        '
        resources.ApplyResources(Me.SupprimerLaRégionSélectionnéeToolStripMenuItem, "SupprimerLaRégionSélectionnéeToolStripMenuItem")
        Me.SupprimerLaRégionSélectionnéeToolStripMenuItem.Name = "SupprimerLaRégionSélectionnéeToolStripMenuItem"
        '
        'bs_Regions
        '
        Me.bs_Regions.DataMember = "dt_Regions"
        Me.bs_Regions.DataSource = Me.CaveDataSet
        '
        'CMS_Appellations
        '
        Me.CMS_Appellations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.CMS_Appellations.Name = "CMS_Appellations"
        Me.CHMFile.SetShowHelp(Me.CMS_Appellations, CType(resources.GetObject("CMS_Appellations.ShowHelp"), Boolean))
        resources.ApplyResources(Me.CMS_Appellations, "CMS_Appellations")
        '
        'ToolStripMenuItem1
        '
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'bs_Appellations
        '
        Me.bs_Appellations.DataMember = "dt_Appellations"
        Me.bs_Appellations.DataSource = Me.CaveDataSet
        '
        'ta_Vins
        '
        Me.ta_Vins.ClearBeforeFill = True
        '
        'ta_Pays
        '
        Me.ta_Pays.ClearBeforeFill = True
        '
        'BT_OK
        '
        resources.ApplyResources(Me.BT_OK, "BT_OK")
        Me.CHMFile.SetHelpKeyword(Me.BT_OK, resources.GetString("BT_OK.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_OK, CType(resources.GetObject("BT_OK.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BT_OK.Name = "BT_OK"
        Me.CHMFile.SetShowHelp(Me.BT_OK, CType(resources.GetObject("BT_OK.ShowHelp"), Boolean))
        Me.BT_OK.UseVisualStyleBackColor = True
        '
        'BT_Annuler
        '
        resources.ApplyResources(Me.BT_Annuler, "BT_Annuler")
        Me.BT_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CHMFile.SetHelpKeyword(Me.BT_Annuler, resources.GetString("BT_Annuler.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Annuler, CType(resources.GetObject("BT_Annuler.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BT_Annuler.Name = "BT_Annuler"
        Me.CHMFile.SetShowHelp(Me.BT_Annuler, CType(resources.GetObject("BT_Annuler.ShowHelp"), Boolean))
        Me.BT_Annuler.UseVisualStyleBackColor = True
        '
        'LB_EnregistrementConfirmé
        '
        resources.ApplyResources(Me.LB_EnregistrementConfirmé, "LB_EnregistrementConfirmé")
        Me.LB_EnregistrementConfirmé.ForeColor = System.Drawing.Color.Red
        Me.LB_EnregistrementConfirmé.Name = "LB_EnregistrementConfirmé"
        Me.CHMFile.SetShowHelp(Me.LB_EnregistrementConfirmé, CType(resources.GetObject("LB_EnregistrementConfirmé.ShowHelp"), Boolean))
        '
        'CB_Pays
        '
        Me.CB_Pays.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_Pays.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Pays.DataSource = Me.bs_Pays
        Me.CB_Pays.DisplayMember = "Pays"
        Me.CB_Pays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CB_Pays, "CB_Pays")
        Me.CB_Pays.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Pays, resources.GetString("CB_Pays.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Pays, CType(resources.GetObject("CB_Pays.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Pays.Name = "CB_Pays"
        Me.CHMFile.SetShowHelp(Me.CB_Pays, CType(resources.GetObject("CB_Pays.ShowHelp"), Boolean))
        Me.CB_Pays.ValueMember = "N_pays"
        '
        'bs_Pays
        '
        Me.bs_Pays.DataMember = "dt_Pays"
        Me.bs_Pays.DataSource = Me.CaveDataSet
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
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.BT_OK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BT_Annuler, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.CHMFile.SetShowHelp(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.ShowHelp"), Boolean))
        '
        'TXT_Complements
        '
        resources.ApplyResources(Me.TXT_Complements, "TXT_Complements")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Complements, resources.GetString("TXT_Complements.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Complements, CType(resources.GetObject("TXT_Complements.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Complements.Name = "TXT_Complements"
        Me.CHMFile.SetShowHelp(Me.TXT_Complements, CType(resources.GetObject("TXT_Complements.ShowHelp"), Boolean))
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BoldToolStripMenuItem, Me.ItalicToolStripMenuItem, Me.UnderlineToolStripMenuItem, Me.FontColorToolStripMenuItem, Me.LeftToolStripMenuItem, Me.CenterToolStripMenuItem, Me.RightToolStripMenuItem, Me.BulletsToolStripMenuItem})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.CHMFile.SetShowHelp(Me.ToolStrip1, CType(resources.GetObject("ToolStrip1.ShowHelp"), Boolean))
        '
        'BoldToolStripMenuItem
        '
        Me.BoldToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BoldToolStripMenuItem, "BoldToolStripMenuItem")
        Me.BoldToolStripMenuItem.Name = "BoldToolStripMenuItem"
        '
        'ItalicToolStripMenuItem
        '
        Me.ItalicToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ItalicToolStripMenuItem, "ItalicToolStripMenuItem")
        Me.ItalicToolStripMenuItem.Name = "ItalicToolStripMenuItem"
        '
        'UnderlineToolStripMenuItem
        '
        Me.UnderlineToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.UnderlineToolStripMenuItem, "UnderlineToolStripMenuItem")
        Me.UnderlineToolStripMenuItem.Name = "UnderlineToolStripMenuItem"
        '
        'FontColorToolStripMenuItem
        '
        Me.FontColorToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.FontColorToolStripMenuItem, "FontColorToolStripMenuItem")
        Me.FontColorToolStripMenuItem.Name = "FontColorToolStripMenuItem"
        '
        'LeftToolStripMenuItem
        '
        Me.LeftToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.LeftToolStripMenuItem, "LeftToolStripMenuItem")
        Me.LeftToolStripMenuItem.Name = "LeftToolStripMenuItem"
        '
        'CenterToolStripMenuItem
        '
        Me.CenterToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CenterToolStripMenuItem, "CenterToolStripMenuItem")
        Me.CenterToolStripMenuItem.Name = "CenterToolStripMenuItem"
        '
        'RightToolStripMenuItem
        '
        Me.RightToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.RightToolStripMenuItem, "RightToolStripMenuItem")
        Me.RightToolStripMenuItem.Name = "RightToolStripMenuItem"
        '
        'BulletsToolStripMenuItem
        '
        Me.BulletsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BulletsToolStripMenuItem, "BulletsToolStripMenuItem")
        Me.BulletsToolStripMenuItem.Name = "BulletsToolStripMenuItem"
        '
        'bs_Format
        '
        Me.bs_Format.DataMember = "dt_Format"
        Me.bs_Format.DataSource = Me.CaveDataSet
        '
        'CHMFile
        '
        resources.ApplyResources(Me.CHMFile, "CHMFile")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FORM_Vin
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BT_Annuler
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TXT_Complements)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LB_EnregistrementConfirmé)
        Me.Controls.Add(Me.CB_Pays)
        Me.Controls.Add(Me.LB_Complements)
        Me.Controls.Add(Me.LB_Proprio)
        Me.Controls.Add(Me.LB_Pays)
        Me.Controls.Add(Me.TXT_Domaine)
        Me.Controls.Add(Me.TXT_Proprio)
        Me.Controls.Add(Me.LB_Domaine)
        Me.CHMFile.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FORM_Vin"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        CType(Me.bs_Couleurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS_Régions.ResumeLayout(False)
        CType(Me.bs_Regions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS_Appellations.ResumeLayout(False)
        CType(Me.bs_Appellations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_Pays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.bs_Format, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TXT_Domaine As System.Windows.Forms.TextBox
    Friend WithEvents LB_Domaine As System.Windows.Forms.Label
    Friend WithEvents LB_Proprio As System.Windows.Forms.Label
    Friend WithEvents TXT_Proprio As System.Windows.Forms.TextBox
    Friend WithEvents LB_Pays As System.Windows.Forms.Label
    Friend WithEvents LB_Complements As System.Windows.Forms.Label
    Friend WithEvents CaveDataSet As Obvenix.CaveDataSet
    Friend WithEvents bs_Regions As System.Windows.Forms.BindingSource
    Friend WithEvents bs_Appellations As System.Windows.Forms.BindingSource
    Friend WithEvents bs_Couleurs As System.Windows.Forms.BindingSource
    Friend WithEvents ta_Vins As Obvenix.CaveDataSetTableAdapters.ta_Vins
    Friend WithEvents ta_Pays As Obvenix.CaveDataSetTableAdapters.ta_Pays
    Friend WithEvents CMS_Régions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CMS_Appellations As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupprimerLaRégionSélectionnéeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT_OK As System.Windows.Forms.Button
    Friend WithEvents BT_Annuler As System.Windows.Forms.Button
    Friend WithEvents InfoBulle As System.Windows.Forms.ToolTip
    Friend WithEvents bs_Format As System.Windows.Forms.BindingSource
    Friend WithEvents LB_EnregistrementConfirmé As System.Windows.Forms.Label
    Friend WithEvents CB_Pays As System.Windows.Forms.ComboBox
    Friend WithEvents bs_Pays As System.Windows.Forms.BindingSource
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CHMFile As System.Windows.Forms.HelpProvider
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TXT_Complements As System.Windows.Forms.RichTextBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontColorToolStripMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BoldToolStripMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ItalicToolStripMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents UnderlineToolStripMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents LeftToolStripMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents CenterToolStripMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents RightToolStripMenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BulletsToolStripMenuItem As System.Windows.Forms.ToolStripButton
End Class
