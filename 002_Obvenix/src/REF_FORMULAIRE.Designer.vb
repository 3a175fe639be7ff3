Partial Class FORM_Référence
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FORM_Référence))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TXT_Domaine = New System.Windows.Forms.TextBox()
        Me.LB_Domaine = New System.Windows.Forms.Label()
        Me.LB_Proprio = New System.Windows.Forms.Label()
        Me.TXT_Proprio = New System.Windows.Forms.TextBox()
        Me.LB_Pays = New System.Windows.Forms.Label()
        Me.LB_Complements = New System.Windows.Forms.Label()
        Me.TXT_Complements = New System.Windows.Forms.RichTextBox()
        Me.CB_Couleur = New System.Windows.Forms.ComboBox()
        Me.bs_Couleurs = New System.Windows.Forms.BindingSource(Me.components)
        Me.CaveDataSet = New Obvenix.CaveDataSet()
        Me.TXT_Cuvee = New System.Windows.Forms.TextBox()
        Me.LB_Region = New System.Windows.Forms.Label()
        Me.LB_Appellation = New System.Windows.Forms.Label()
        Me.LB_Couleur = New System.Windows.Forms.Label()
        Me.LB_Cuvee = New System.Windows.Forms.Label()
        Me.TXT_Millesime = New System.Windows.Forms.TextBox()
        Me.LB_Millesime = New System.Windows.Forms.Label()
        Me.TXT_Apogee = New System.Windows.Forms.TextBox()
        Me.LB_Apogee = New System.Windows.Forms.Label()
        Me.LIST_Regions = New System.Windows.Forms.ListBox()
        Me.CMS_Régions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSI_SupprimerRegion = New System.Windows.Forms.ToolStripMenuItem()
        Me.bs_Regions = New System.Windows.Forms.BindingSource(Me.components)
        Me.LIST_Appellations = New System.Windows.Forms.ListBox()
        Me.CMS_Appellations = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSI_SupprimeAppellation = New System.Windows.Forms.ToolStripMenuItem()
        Me.bs_Appellations = New System.Windows.Forms.BindingSource(Me.components)
        Me.LB_ListeRegions = New System.Windows.Forms.Label()
        Me.LB_ListeAppellations = New System.Windows.Forms.Label()
        Me.ta_Regions = New Obvenix.CaveDataSetTableAdapters.ta_Regions()
        Me.ta_Appellations = New Obvenix.CaveDataSetTableAdapters.ta_Appellations()
        Me.TXT_Appellation = New System.Windows.Forms.TextBox()
        Me.TXT_Region = New System.Windows.Forms.TextBox()
        Me.ta_Couleurs = New Obvenix.CaveDataSetTableAdapters.ta_Couleurs()
        Me.ta_Vins = New Obvenix.CaveDataSetTableAdapters.ta_Vins()
        Me.TS_Régions = New System.Windows.Forms.ToolStrip()
        Me.BT_AjouterRégion = New System.Windows.Forms.ToolStripButton()
        Me.BT_ModifierRégion = New System.Windows.Forms.ToolStripButton()
        Me.TS_Appellations = New System.Windows.Forms.ToolStrip()
        Me.BT_AjouterAppellation = New System.Windows.Forms.ToolStripButton()
        Me.Bt_ModifierAppellation = New System.Windows.Forms.ToolStripButton()
        Me.BT_OK = New System.Windows.Forms.Button()
        Me.BT_Annuler = New System.Windows.Forms.Button()
        Me.InfoBulle = New System.Windows.Forms.ToolTip(Me.components)
        Me.CB_Format = New System.Windows.Forms.ComboBox()
        Me.bs_Format = New System.Windows.Forms.BindingSource(Me.components)
        Me.LB_Format = New System.Windows.Forms.Label()
        Me.LB_EnregistrementConfirmé = New System.Windows.Forms.Label()
        Me.CB_Pays = New System.Windows.Forms.ComboBox()
        Me.bs_Pays = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.DG_Cepages = New DataGridViewWithRowValidating()
        Me.NrefDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CepageDataGridViewComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.bs_Cepages = New System.Windows.Forms.BindingSource(Me.components)
        Me.TauxCepDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bs_RefCep = New System.Windows.Forms.BindingSource(Me.components)
        Me.LB_Cepages = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ta_References = New Obvenix.CaveDataSetTableAdapters.ta_References()
        Me.ta_Format = New Obvenix.CaveDataSetTableAdapters.ta_Format()
        Me.CHMFile = New System.Windows.Forms.HelpProvider()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ta_Pays = New Obvenix.CaveDataSetTableAdapters.ta_Pays()
        Me.ta_RefCep = New Obvenix.CaveDataSetTableAdapters.ta_RefCep()
        Me.ta_Cepages = New Obvenix.CaveDataSetTableAdapters.ta_Cepages()
        CType(Me.bs_Couleurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_Régions.SuspendLayout()
        CType(Me.bs_Regions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_Appellations.SuspendLayout()
        CType(Me.bs_Appellations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TS_Régions.SuspendLayout()
        Me.TS_Appellations.SuspendLayout()
        CType(Me.bs_Format, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_Pays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DG_Cepages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_Cepages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_RefCep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TXT_Domaine
        '
        resources.ApplyResources(Me.TXT_Domaine, "TXT_Domaine")
        Me.ErrorProvider1.SetError(Me.TXT_Domaine, resources.GetString("TXT_Domaine.Error"))
        Me.CHMFile.SetHelpKeyword(Me.TXT_Domaine, resources.GetString("TXT_Domaine.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Domaine, CType(resources.GetObject("TXT_Domaine.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TXT_Domaine, resources.GetString("TXT_Domaine.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TXT_Domaine, CType(resources.GetObject("TXT_Domaine.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TXT_Domaine, CType(resources.GetObject("TXT_Domaine.IconPadding"), Integer))
        Me.TXT_Domaine.Name = "TXT_Domaine"
        Me.CHMFile.SetShowHelp(Me.TXT_Domaine, CType(resources.GetObject("TXT_Domaine.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Domaine, resources.GetString("TXT_Domaine.ToolTip"))
        '
        'LB_Domaine
        '
        resources.ApplyResources(Me.LB_Domaine, "LB_Domaine")
        Me.ErrorProvider1.SetError(Me.LB_Domaine, resources.GetString("LB_Domaine.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Domaine, resources.GetString("LB_Domaine.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Domaine, CType(resources.GetObject("LB_Domaine.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Domaine, resources.GetString("LB_Domaine.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Domaine, CType(resources.GetObject("LB_Domaine.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Domaine, CType(resources.GetObject("LB_Domaine.IconPadding"), Integer))
        Me.LB_Domaine.Name = "LB_Domaine"
        Me.CHMFile.SetShowHelp(Me.LB_Domaine, CType(resources.GetObject("LB_Domaine.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Domaine, resources.GetString("LB_Domaine.ToolTip"))
        '
        'LB_Proprio
        '
        resources.ApplyResources(Me.LB_Proprio, "LB_Proprio")
        Me.ErrorProvider1.SetError(Me.LB_Proprio, resources.GetString("LB_Proprio.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Proprio, resources.GetString("LB_Proprio.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Proprio, CType(resources.GetObject("LB_Proprio.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Proprio, resources.GetString("LB_Proprio.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Proprio, CType(resources.GetObject("LB_Proprio.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Proprio, CType(resources.GetObject("LB_Proprio.IconPadding"), Integer))
        Me.LB_Proprio.Name = "LB_Proprio"
        Me.CHMFile.SetShowHelp(Me.LB_Proprio, CType(resources.GetObject("LB_Proprio.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Proprio, resources.GetString("LB_Proprio.ToolTip"))
        '
        'TXT_Proprio
        '
        resources.ApplyResources(Me.TXT_Proprio, "TXT_Proprio")
        Me.ErrorProvider1.SetError(Me.TXT_Proprio, resources.GetString("TXT_Proprio.Error"))
        Me.CHMFile.SetHelpKeyword(Me.TXT_Proprio, resources.GetString("TXT_Proprio.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Proprio, CType(resources.GetObject("TXT_Proprio.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TXT_Proprio, resources.GetString("TXT_Proprio.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TXT_Proprio, CType(resources.GetObject("TXT_Proprio.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TXT_Proprio, CType(resources.GetObject("TXT_Proprio.IconPadding"), Integer))
        Me.TXT_Proprio.Name = "TXT_Proprio"
        Me.CHMFile.SetShowHelp(Me.TXT_Proprio, CType(resources.GetObject("TXT_Proprio.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Proprio, resources.GetString("TXT_Proprio.ToolTip"))
        '
        'LB_Pays
        '
        resources.ApplyResources(Me.LB_Pays, "LB_Pays")
        Me.ErrorProvider1.SetError(Me.LB_Pays, resources.GetString("LB_Pays.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Pays, resources.GetString("LB_Pays.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Pays, CType(resources.GetObject("LB_Pays.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Pays, resources.GetString("LB_Pays.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Pays, CType(resources.GetObject("LB_Pays.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Pays, CType(resources.GetObject("LB_Pays.IconPadding"), Integer))
        Me.LB_Pays.Name = "LB_Pays"
        Me.CHMFile.SetShowHelp(Me.LB_Pays, CType(resources.GetObject("LB_Pays.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Pays, resources.GetString("LB_Pays.ToolTip"))
        '
        'LB_Complements
        '
        resources.ApplyResources(Me.LB_Complements, "LB_Complements")
        Me.ErrorProvider1.SetError(Me.LB_Complements, resources.GetString("LB_Complements.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Complements, resources.GetString("LB_Complements.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Complements, CType(resources.GetObject("LB_Complements.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Complements, resources.GetString("LB_Complements.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Complements, CType(resources.GetObject("LB_Complements.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Complements, CType(resources.GetObject("LB_Complements.IconPadding"), Integer))
        Me.LB_Complements.Name = "LB_Complements"
        Me.CHMFile.SetShowHelp(Me.LB_Complements, CType(resources.GetObject("LB_Complements.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Complements, resources.GetString("LB_Complements.ToolTip"))
        '
        'TXT_Complements
        '
        resources.ApplyResources(Me.TXT_Complements, "TXT_Complements")
        Me.ErrorProvider1.SetError(Me.TXT_Complements, resources.GetString("TXT_Complements.Error"))
        Me.CHMFile.SetHelpKeyword(Me.TXT_Complements, resources.GetString("TXT_Complements.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Complements, CType(resources.GetObject("TXT_Complements.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TXT_Complements, resources.GetString("TXT_Complements.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TXT_Complements, CType(resources.GetObject("TXT_Complements.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TXT_Complements, CType(resources.GetObject("TXT_Complements.IconPadding"), Integer))
        Me.TXT_Complements.Name = "TXT_Complements"
        Me.CHMFile.SetShowHelp(Me.TXT_Complements, CType(resources.GetObject("TXT_Complements.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Complements, resources.GetString("TXT_Complements.ToolTip"))
        '
        'CB_Couleur
        '
        resources.ApplyResources(Me.CB_Couleur, "CB_Couleur")
        Me.CB_Couleur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Couleur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Couleur.DataSource = Me.bs_Couleurs
        Me.CB_Couleur.DisplayMember = "Couleur"
        Me.CB_Couleur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ErrorProvider1.SetError(Me.CB_Couleur, resources.GetString("CB_Couleur.Error"))
        Me.CB_Couleur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Couleur, resources.GetString("CB_Couleur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Couleur, CType(resources.GetObject("CB_Couleur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CB_Couleur, resources.GetString("CB_Couleur.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CB_Couleur, CType(resources.GetObject("CB_Couleur.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CB_Couleur, CType(resources.GetObject("CB_Couleur.IconPadding"), Integer))
        Me.CB_Couleur.Name = "CB_Couleur"
        Me.CHMFile.SetShowHelp(Me.CB_Couleur, CType(resources.GetObject("CB_Couleur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_Couleur, resources.GetString("CB_Couleur.ToolTip"))
        Me.CB_Couleur.ValueMember = "N_couleur"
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
        'TXT_Cuvee
        '
        resources.ApplyResources(Me.TXT_Cuvee, "TXT_Cuvee")
        Me.ErrorProvider1.SetError(Me.TXT_Cuvee, resources.GetString("TXT_Cuvee.Error"))
        Me.CHMFile.SetHelpKeyword(Me.TXT_Cuvee, resources.GetString("TXT_Cuvee.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Cuvee, CType(resources.GetObject("TXT_Cuvee.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TXT_Cuvee, resources.GetString("TXT_Cuvee.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TXT_Cuvee, CType(resources.GetObject("TXT_Cuvee.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TXT_Cuvee, CType(resources.GetObject("TXT_Cuvee.IconPadding"), Integer))
        Me.TXT_Cuvee.Name = "TXT_Cuvee"
        Me.CHMFile.SetShowHelp(Me.TXT_Cuvee, CType(resources.GetObject("TXT_Cuvee.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Cuvee, resources.GetString("TXT_Cuvee.ToolTip"))
        '
        'LB_Region
        '
        resources.ApplyResources(Me.LB_Region, "LB_Region")
        Me.ErrorProvider1.SetError(Me.LB_Region, resources.GetString("LB_Region.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Region, resources.GetString("LB_Region.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Region, CType(resources.GetObject("LB_Region.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Region, resources.GetString("LB_Region.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Region, CType(resources.GetObject("LB_Region.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Region, CType(resources.GetObject("LB_Region.IconPadding"), Integer))
        Me.LB_Region.Name = "LB_Region"
        Me.CHMFile.SetShowHelp(Me.LB_Region, CType(resources.GetObject("LB_Region.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Region, resources.GetString("LB_Region.ToolTip"))
        '
        'LB_Appellation
        '
        resources.ApplyResources(Me.LB_Appellation, "LB_Appellation")
        Me.ErrorProvider1.SetError(Me.LB_Appellation, resources.GetString("LB_Appellation.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Appellation, resources.GetString("LB_Appellation.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Appellation, CType(resources.GetObject("LB_Appellation.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Appellation, resources.GetString("LB_Appellation.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Appellation, CType(resources.GetObject("LB_Appellation.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Appellation, CType(resources.GetObject("LB_Appellation.IconPadding"), Integer))
        Me.LB_Appellation.Name = "LB_Appellation"
        Me.CHMFile.SetShowHelp(Me.LB_Appellation, CType(resources.GetObject("LB_Appellation.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Appellation, resources.GetString("LB_Appellation.ToolTip"))
        '
        'LB_Couleur
        '
        resources.ApplyResources(Me.LB_Couleur, "LB_Couleur")
        Me.ErrorProvider1.SetError(Me.LB_Couleur, resources.GetString("LB_Couleur.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Couleur, resources.GetString("LB_Couleur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Couleur, CType(resources.GetObject("LB_Couleur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Couleur, resources.GetString("LB_Couleur.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Couleur, CType(resources.GetObject("LB_Couleur.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Couleur, CType(resources.GetObject("LB_Couleur.IconPadding"), Integer))
        Me.LB_Couleur.Name = "LB_Couleur"
        Me.CHMFile.SetShowHelp(Me.LB_Couleur, CType(resources.GetObject("LB_Couleur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Couleur, resources.GetString("LB_Couleur.ToolTip"))
        '
        'LB_Cuvee
        '
        resources.ApplyResources(Me.LB_Cuvee, "LB_Cuvee")
        Me.ErrorProvider1.SetError(Me.LB_Cuvee, resources.GetString("LB_Cuvee.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Cuvee, resources.GetString("LB_Cuvee.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Cuvee, CType(resources.GetObject("LB_Cuvee.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Cuvee, resources.GetString("LB_Cuvee.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Cuvee, CType(resources.GetObject("LB_Cuvee.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Cuvee, CType(resources.GetObject("LB_Cuvee.IconPadding"), Integer))
        Me.LB_Cuvee.Name = "LB_Cuvee"
        Me.CHMFile.SetShowHelp(Me.LB_Cuvee, CType(resources.GetObject("LB_Cuvee.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Cuvee, resources.GetString("LB_Cuvee.ToolTip"))
        '
        'TXT_Millesime
        '
        resources.ApplyResources(Me.TXT_Millesime, "TXT_Millesime")
        Me.ErrorProvider1.SetError(Me.TXT_Millesime, resources.GetString("TXT_Millesime.Error"))
        Me.CHMFile.SetHelpKeyword(Me.TXT_Millesime, resources.GetString("TXT_Millesime.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Millesime, CType(resources.GetObject("TXT_Millesime.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TXT_Millesime, resources.GetString("TXT_Millesime.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TXT_Millesime, CType(resources.GetObject("TXT_Millesime.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TXT_Millesime, CType(resources.GetObject("TXT_Millesime.IconPadding"), Integer))
        Me.TXT_Millesime.Name = "TXT_Millesime"
        Me.CHMFile.SetShowHelp(Me.TXT_Millesime, CType(resources.GetObject("TXT_Millesime.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Millesime, resources.GetString("TXT_Millesime.ToolTip"))
        '
        'LB_Millesime
        '
        resources.ApplyResources(Me.LB_Millesime, "LB_Millesime")
        Me.ErrorProvider1.SetError(Me.LB_Millesime, resources.GetString("LB_Millesime.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Millesime, resources.GetString("LB_Millesime.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Millesime, CType(resources.GetObject("LB_Millesime.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Millesime, resources.GetString("LB_Millesime.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Millesime, CType(resources.GetObject("LB_Millesime.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Millesime, CType(resources.GetObject("LB_Millesime.IconPadding"), Integer))
        Me.LB_Millesime.Name = "LB_Millesime"
        Me.CHMFile.SetShowHelp(Me.LB_Millesime, CType(resources.GetObject("LB_Millesime.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Millesime, resources.GetString("LB_Millesime.ToolTip"))
        '
        'TXT_Apogee
        '
        resources.ApplyResources(Me.TXT_Apogee, "TXT_Apogee")
        Me.ErrorProvider1.SetError(Me.TXT_Apogee, resources.GetString("TXT_Apogee.Error"))
        Me.CHMFile.SetHelpKeyword(Me.TXT_Apogee, resources.GetString("TXT_Apogee.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Apogee, CType(resources.GetObject("TXT_Apogee.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TXT_Apogee, resources.GetString("TXT_Apogee.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TXT_Apogee, CType(resources.GetObject("TXT_Apogee.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TXT_Apogee, CType(resources.GetObject("TXT_Apogee.IconPadding"), Integer))
        Me.TXT_Apogee.Name = "TXT_Apogee"
        Me.CHMFile.SetShowHelp(Me.TXT_Apogee, CType(resources.GetObject("TXT_Apogee.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Apogee, resources.GetString("TXT_Apogee.ToolTip"))
        '
        'LB_Apogee
        '
        resources.ApplyResources(Me.LB_Apogee, "LB_Apogee")
        Me.ErrorProvider1.SetError(Me.LB_Apogee, resources.GetString("LB_Apogee.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Apogee, resources.GetString("LB_Apogee.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Apogee, CType(resources.GetObject("LB_Apogee.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Apogee, resources.GetString("LB_Apogee.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Apogee, CType(resources.GetObject("LB_Apogee.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Apogee, CType(resources.GetObject("LB_Apogee.IconPadding"), Integer))
        Me.LB_Apogee.Name = "LB_Apogee"
        Me.CHMFile.SetShowHelp(Me.LB_Apogee, CType(resources.GetObject("LB_Apogee.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Apogee, resources.GetString("LB_Apogee.ToolTip"))
        '
        'LIST_Regions
        '
        resources.ApplyResources(Me.LIST_Regions, "LIST_Regions")
        Me.LIST_Regions.ContextMenuStrip = Me.CMS_Régions
        Me.LIST_Regions.DataSource = Me.bs_Regions
        Me.LIST_Regions.DisplayMember = "Region"
        Me.ErrorProvider1.SetError(Me.LIST_Regions, resources.GetString("LIST_Regions.Error"))
        Me.LIST_Regions.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.LIST_Regions, resources.GetString("LIST_Regions.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LIST_Regions, CType(resources.GetObject("LIST_Regions.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LIST_Regions, resources.GetString("LIST_Regions.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LIST_Regions, CType(resources.GetObject("LIST_Regions.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LIST_Regions, CType(resources.GetObject("LIST_Regions.IconPadding"), Integer))
        Me.LIST_Regions.Name = "LIST_Regions"
        Me.CHMFile.SetShowHelp(Me.LIST_Regions, CType(resources.GetObject("LIST_Regions.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LIST_Regions, resources.GetString("LIST_Regions.ToolTip"))
        Me.LIST_Regions.ValueMember = "N_region"
        '
        'CMS_Régions
        '
        resources.ApplyResources(Me.CMS_Régions, "CMS_Régions")
        Me.ErrorProvider1.SetError(Me.CMS_Régions, resources.GetString("CMS_Régions.Error"))
        Me.CHMFile.SetHelpKeyword(Me.CMS_Régions, resources.GetString("CMS_Régions.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CMS_Régions, CType(resources.GetObject("CMS_Régions.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CMS_Régions, resources.GetString("CMS_Régions.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CMS_Régions, CType(resources.GetObject("CMS_Régions.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CMS_Régions, CType(resources.GetObject("CMS_Régions.IconPadding"), Integer))
        Me.CMS_Régions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_SupprimerRegion})
        Me.CMS_Régions.Name = "CMS_Régions"
        Me.CHMFile.SetShowHelp(Me.CMS_Régions, CType(resources.GetObject("CMS_Régions.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CMS_Régions, resources.GetString("CMS_Régions.ToolTip"))
        '
        'TSI_SupprimerRegion
        '
        resources.ApplyResources(Me.TSI_SupprimerRegion, "TSI_SupprimerRegion")
        Me.TSI_SupprimerRegion.Image = My.Resources.Resources.region_delete
        Me.TSI_SupprimerRegion.Name = "TSI_SupprimerRegion"
        '
        'bs_Regions
        '
        Me.bs_Regions.DataMember = "dt_Regions"
        Me.bs_Regions.DataSource = Me.CaveDataSet
        '
        'LIST_Appellations
        '
        resources.ApplyResources(Me.LIST_Appellations, "LIST_Appellations")
        Me.LIST_Appellations.ContextMenuStrip = Me.CMS_Appellations
        Me.LIST_Appellations.DataSource = Me.bs_Appellations
        Me.LIST_Appellations.DisplayMember = "Appellation"
        Me.ErrorProvider1.SetError(Me.LIST_Appellations, resources.GetString("LIST_Appellations.Error"))
        Me.LIST_Appellations.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.LIST_Appellations, resources.GetString("LIST_Appellations.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LIST_Appellations, CType(resources.GetObject("LIST_Appellations.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LIST_Appellations, resources.GetString("LIST_Appellations.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LIST_Appellations, CType(resources.GetObject("LIST_Appellations.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LIST_Appellations, CType(resources.GetObject("LIST_Appellations.IconPadding"), Integer))
        Me.LIST_Appellations.Name = "LIST_Appellations"
        Me.CHMFile.SetShowHelp(Me.LIST_Appellations, CType(resources.GetObject("LIST_Appellations.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LIST_Appellations, resources.GetString("LIST_Appellations.ToolTip"))
        Me.LIST_Appellations.ValueMember = "N_appellation"
        '
        'CMS_Appellations
        '
        resources.ApplyResources(Me.CMS_Appellations, "CMS_Appellations")
        Me.ErrorProvider1.SetError(Me.CMS_Appellations, resources.GetString("CMS_Appellations.Error"))
        Me.CHMFile.SetHelpKeyword(Me.CMS_Appellations, resources.GetString("CMS_Appellations.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CMS_Appellations, CType(resources.GetObject("CMS_Appellations.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CMS_Appellations, resources.GetString("CMS_Appellations.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CMS_Appellations, CType(resources.GetObject("CMS_Appellations.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CMS_Appellations, CType(resources.GetObject("CMS_Appellations.IconPadding"), Integer))
        Me.CMS_Appellations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_SupprimeAppellation})
        Me.CMS_Appellations.Name = "CMS_Appellations"
        Me.CHMFile.SetShowHelp(Me.CMS_Appellations, CType(resources.GetObject("CMS_Appellations.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CMS_Appellations, resources.GetString("CMS_Appellations.ToolTip"))
        '
        'TSI_SupprimeAppellation
        '
        resources.ApplyResources(Me.TSI_SupprimeAppellation, "TSI_SupprimeAppellation")
        Me.TSI_SupprimeAppellation.Image = My.Resources.Resources.appellation_delete
        Me.TSI_SupprimeAppellation.Name = "TSI_SupprimeAppellation"
        '
        'bs_Appellations
        '
        Me.bs_Appellations.DataMember = "dt_Appellations"
        Me.bs_Appellations.DataSource = Me.CaveDataSet
        '
        'LB_ListeRegions
        '
        resources.ApplyResources(Me.LB_ListeRegions, "LB_ListeRegions")
        Me.ErrorProvider1.SetError(Me.LB_ListeRegions, resources.GetString("LB_ListeRegions.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_ListeRegions, resources.GetString("LB_ListeRegions.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_ListeRegions, CType(resources.GetObject("LB_ListeRegions.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_ListeRegions, resources.GetString("LB_ListeRegions.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_ListeRegions, CType(resources.GetObject("LB_ListeRegions.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_ListeRegions, CType(resources.GetObject("LB_ListeRegions.IconPadding"), Integer))
        Me.LB_ListeRegions.Name = "LB_ListeRegions"
        Me.CHMFile.SetShowHelp(Me.LB_ListeRegions, CType(resources.GetObject("LB_ListeRegions.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_ListeRegions, resources.GetString("LB_ListeRegions.ToolTip"))
        '
        'LB_ListeAppellations
        '
        resources.ApplyResources(Me.LB_ListeAppellations, "LB_ListeAppellations")
        Me.ErrorProvider1.SetError(Me.LB_ListeAppellations, resources.GetString("LB_ListeAppellations.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_ListeAppellations, resources.GetString("LB_ListeAppellations.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_ListeAppellations, CType(resources.GetObject("LB_ListeAppellations.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_ListeAppellations, resources.GetString("LB_ListeAppellations.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_ListeAppellations, CType(resources.GetObject("LB_ListeAppellations.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_ListeAppellations, CType(resources.GetObject("LB_ListeAppellations.IconPadding"), Integer))
        Me.LB_ListeAppellations.Name = "LB_ListeAppellations"
        Me.CHMFile.SetShowHelp(Me.LB_ListeAppellations, CType(resources.GetObject("LB_ListeAppellations.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_ListeAppellations, resources.GetString("LB_ListeAppellations.ToolTip"))
        '
        'ta_Regions
        '
        Me.ta_Regions.ClearBeforeFill = True
        '
        'ta_Appellations
        '
        Me.ta_Appellations.ClearBeforeFill = True
        '
        'TXT_Appellation
        '
        resources.ApplyResources(Me.TXT_Appellation, "TXT_Appellation")
        Me.TXT_Appellation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ErrorProvider1.SetError(Me.TXT_Appellation, resources.GetString("TXT_Appellation.Error"))
        Me.TXT_Appellation.ForeColor = System.Drawing.Color.Green
        Me.CHMFile.SetHelpKeyword(Me.TXT_Appellation, resources.GetString("TXT_Appellation.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Appellation, CType(resources.GetObject("TXT_Appellation.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TXT_Appellation, resources.GetString("TXT_Appellation.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TXT_Appellation, CType(resources.GetObject("TXT_Appellation.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TXT_Appellation, CType(resources.GetObject("TXT_Appellation.IconPadding"), Integer))
        Me.TXT_Appellation.Name = "TXT_Appellation"
        Me.TXT_Appellation.ReadOnly = True
        Me.CHMFile.SetShowHelp(Me.TXT_Appellation, CType(resources.GetObject("TXT_Appellation.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Appellation, resources.GetString("TXT_Appellation.ToolTip"))
        '
        'TXT_Region
        '
        resources.ApplyResources(Me.TXT_Region, "TXT_Region")
        Me.TXT_Region.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ErrorProvider1.SetError(Me.TXT_Region, resources.GetString("TXT_Region.Error"))
        Me.TXT_Region.ForeColor = System.Drawing.Color.Green
        Me.CHMFile.SetHelpKeyword(Me.TXT_Region, resources.GetString("TXT_Region.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Region, CType(resources.GetObject("TXT_Region.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TXT_Region, resources.GetString("TXT_Region.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TXT_Region, CType(resources.GetObject("TXT_Region.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TXT_Region, CType(resources.GetObject("TXT_Region.IconPadding"), Integer))
        Me.TXT_Region.Name = "TXT_Region"
        Me.TXT_Region.ReadOnly = True
        Me.CHMFile.SetShowHelp(Me.TXT_Region, CType(resources.GetObject("TXT_Region.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Region, resources.GetString("TXT_Region.ToolTip"))
        '
        'ta_Couleurs
        '
        Me.ta_Couleurs.ClearBeforeFill = True
        '
        'ta_Vins
        '
        Me.ta_Vins.ClearBeforeFill = True
        '
        'TS_Régions
        '
        resources.ApplyResources(Me.TS_Régions, "TS_Régions")
        Me.ErrorProvider1.SetError(Me.TS_Régions, resources.GetString("TS_Régions.Error"))
        Me.TS_Régions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CHMFile.SetHelpKeyword(Me.TS_Régions, resources.GetString("TS_Régions.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TS_Régions, CType(resources.GetObject("TS_Régions.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TS_Régions, resources.GetString("TS_Régions.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TS_Régions, CType(resources.GetObject("TS_Régions.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TS_Régions, CType(resources.GetObject("TS_Régions.IconPadding"), Integer))
        Me.TS_Régions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BT_AjouterRégion, Me.BT_ModifierRégion})
        Me.TS_Régions.Name = "TS_Régions"
        Me.TS_Régions.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CHMFile.SetShowHelp(Me.TS_Régions, CType(resources.GetObject("TS_Régions.ShowHelp"), Boolean))
        Me.TS_Régions.Stretch = True
        Me.InfoBulle.SetToolTip(Me.TS_Régions, resources.GetString("TS_Régions.ToolTip"))
        '
        'BT_AjouterRégion
        '
        resources.ApplyResources(Me.BT_AjouterRégion, "BT_AjouterRégion")
        Me.BT_AjouterRégion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BT_AjouterRégion.Image = My.Resources.Resources.region32_add
        Me.BT_AjouterRégion.Name = "BT_AjouterRégion"
        '
        'BT_ModifierRégion
        '
        resources.ApplyResources(Me.BT_ModifierRégion, "BT_ModifierRégion")
        Me.BT_ModifierRégion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BT_ModifierRégion.Image = My.Resources.Resources.region32_modify
        Me.BT_ModifierRégion.Name = "BT_ModifierRégion"
        '
        'TS_Appellations
        '
        resources.ApplyResources(Me.TS_Appellations, "TS_Appellations")
        Me.ErrorProvider1.SetError(Me.TS_Appellations, resources.GetString("TS_Appellations.Error"))
        Me.TS_Appellations.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CHMFile.SetHelpKeyword(Me.TS_Appellations, resources.GetString("TS_Appellations.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TS_Appellations, CType(resources.GetObject("TS_Appellations.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TS_Appellations, resources.GetString("TS_Appellations.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TS_Appellations, CType(resources.GetObject("TS_Appellations.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TS_Appellations, CType(resources.GetObject("TS_Appellations.IconPadding"), Integer))
        Me.TS_Appellations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BT_AjouterAppellation, Me.Bt_ModifierAppellation})
        Me.TS_Appellations.Name = "TS_Appellations"
        Me.TS_Appellations.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CHMFile.SetShowHelp(Me.TS_Appellations, CType(resources.GetObject("TS_Appellations.ShowHelp"), Boolean))
        Me.TS_Appellations.Stretch = True
        Me.InfoBulle.SetToolTip(Me.TS_Appellations, resources.GetString("TS_Appellations.ToolTip"))
        '
        'BT_AjouterAppellation
        '
        resources.ApplyResources(Me.BT_AjouterAppellation, "BT_AjouterAppellation")
        Me.BT_AjouterAppellation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BT_AjouterAppellation.Image = My.Resources.Resources.appellation_add
        Me.BT_AjouterAppellation.Name = "BT_AjouterAppellation"
        '
        'Bt_ModifierAppellation
        '
        resources.ApplyResources(Me.Bt_ModifierAppellation, "Bt_ModifierAppellation")
        Me.Bt_ModifierAppellation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Bt_ModifierAppellation.Image = My.Resources.Resources.appellation_modify
        Me.Bt_ModifierAppellation.Name = "Bt_ModifierAppellation"
        '
        'BT_OK
        '
        resources.ApplyResources(Me.BT_OK, "BT_OK")
        Me.ErrorProvider1.SetError(Me.BT_OK, resources.GetString("BT_OK.Error"))
        Me.CHMFile.SetHelpKeyword(Me.BT_OK, resources.GetString("BT_OK.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_OK, CType(resources.GetObject("BT_OK.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.BT_OK, resources.GetString("BT_OK.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.BT_OK, CType(resources.GetObject("BT_OK.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.BT_OK, CType(resources.GetObject("BT_OK.IconPadding"), Integer))
        Me.BT_OK.Name = "BT_OK"
        Me.CHMFile.SetShowHelp(Me.BT_OK, CType(resources.GetObject("BT_OK.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.BT_OK, resources.GetString("BT_OK.ToolTip"))
        Me.BT_OK.UseVisualStyleBackColor = True
        '
        'BT_Annuler
        '
        resources.ApplyResources(Me.BT_Annuler, "BT_Annuler")
        Me.BT_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ErrorProvider1.SetError(Me.BT_Annuler, resources.GetString("BT_Annuler.Error"))
        Me.CHMFile.SetHelpKeyword(Me.BT_Annuler, resources.GetString("BT_Annuler.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Annuler, CType(resources.GetObject("BT_Annuler.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.BT_Annuler, resources.GetString("BT_Annuler.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.BT_Annuler, CType(resources.GetObject("BT_Annuler.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.BT_Annuler, CType(resources.GetObject("BT_Annuler.IconPadding"), Integer))
        Me.BT_Annuler.Name = "BT_Annuler"
        Me.CHMFile.SetShowHelp(Me.BT_Annuler, CType(resources.GetObject("BT_Annuler.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.BT_Annuler, resources.GetString("BT_Annuler.ToolTip"))
        Me.BT_Annuler.UseVisualStyleBackColor = True
        '
        'CB_Format
        '
        resources.ApplyResources(Me.CB_Format, "CB_Format")
        Me.CB_Format.DataSource = Me.bs_Format
        Me.CB_Format.DisplayMember = "Format"
        Me.CB_Format.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ErrorProvider1.SetError(Me.CB_Format, resources.GetString("CB_Format.Error"))
        Me.CB_Format.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Format, resources.GetString("CB_Format.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Format, CType(resources.GetObject("CB_Format.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CB_Format, resources.GetString("CB_Format.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CB_Format, CType(resources.GetObject("CB_Format.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CB_Format, CType(resources.GetObject("CB_Format.IconPadding"), Integer))
        Me.CB_Format.Name = "CB_Format"
        Me.CHMFile.SetShowHelp(Me.CB_Format, CType(resources.GetObject("CB_Format.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_Format, resources.GetString("CB_Format.ToolTip"))
        Me.CB_Format.ValueMember = "Format"
        '
        'bs_Format
        '
        Me.bs_Format.DataMember = "dt_Format"
        Me.bs_Format.DataSource = Me.CaveDataSet
        '
        'LB_Format
        '
        resources.ApplyResources(Me.LB_Format, "LB_Format")
        Me.ErrorProvider1.SetError(Me.LB_Format, resources.GetString("LB_Format.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Format, resources.GetString("LB_Format.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Format, CType(resources.GetObject("LB_Format.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Format, resources.GetString("LB_Format.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Format, CType(resources.GetObject("LB_Format.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Format, CType(resources.GetObject("LB_Format.IconPadding"), Integer))
        Me.LB_Format.Name = "LB_Format"
        Me.CHMFile.SetShowHelp(Me.LB_Format, CType(resources.GetObject("LB_Format.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Format, resources.GetString("LB_Format.ToolTip"))
        '
        'LB_EnregistrementConfirmé
        '
        resources.ApplyResources(Me.LB_EnregistrementConfirmé, "LB_EnregistrementConfirmé")
        Me.ErrorProvider1.SetError(Me.LB_EnregistrementConfirmé, resources.GetString("LB_EnregistrementConfirmé.Error"))
        Me.LB_EnregistrementConfirmé.ForeColor = System.Drawing.Color.Red
        Me.CHMFile.SetHelpKeyword(Me.LB_EnregistrementConfirmé, resources.GetString("LB_EnregistrementConfirmé.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_EnregistrementConfirmé, CType(resources.GetObject("LB_EnregistrementConfirmé.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_EnregistrementConfirmé, resources.GetString("LB_EnregistrementConfirmé.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_EnregistrementConfirmé, CType(resources.GetObject("LB_EnregistrementConfirmé.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_EnregistrementConfirmé, CType(resources.GetObject("LB_EnregistrementConfirmé.IconPadding"), Integer))
        Me.LB_EnregistrementConfirmé.Name = "LB_EnregistrementConfirmé"
        Me.CHMFile.SetShowHelp(Me.LB_EnregistrementConfirmé, CType(resources.GetObject("LB_EnregistrementConfirmé.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_EnregistrementConfirmé, resources.GetString("LB_EnregistrementConfirmé.ToolTip"))
        '
        'CB_Pays
        '
        resources.ApplyResources(Me.CB_Pays, "CB_Pays")
        Me.CB_Pays.DataSource = Me.bs_Pays
        Me.CB_Pays.DisplayMember = "Pays"
        Me.CB_Pays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ErrorProvider1.SetError(Me.CB_Pays, resources.GetString("CB_Pays.Error"))
        Me.CB_Pays.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Pays, resources.GetString("CB_Pays.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Pays, CType(resources.GetObject("CB_Pays.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CB_Pays, resources.GetString("CB_Pays.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CB_Pays, CType(resources.GetObject("CB_Pays.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CB_Pays, CType(resources.GetObject("CB_Pays.IconPadding"), Integer))
        Me.CB_Pays.Name = "CB_Pays"
        Me.CHMFile.SetShowHelp(Me.CB_Pays, CType(resources.GetObject("CB_Pays.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_Pays, resources.GetString("CB_Pays.ToolTip"))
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
        Me.ErrorProvider1.SetError(Me.Label1, resources.GetString("Label1.Error"))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.CHMFile.SetHelpKeyword(Me.Label1, resources.GetString("Label1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label1, CType(resources.GetObject("Label1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label1, resources.GetString("Label1.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label1, CType(resources.GetObject("Label1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label1, CType(resources.GetObject("Label1.IconPadding"), Integer))
        Me.Label1.Name = "Label1"
        Me.CHMFile.SetShowHelp(Me.Label1, CType(resources.GetObject("Label1.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.ErrorProvider1.SetError(Me.Label2, resources.GetString("Label2.Error"))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.CHMFile.SetHelpKeyword(Me.Label2, resources.GetString("Label2.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label2, CType(resources.GetObject("Label2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label2, resources.GetString("Label2.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label2, CType(resources.GetObject("Label2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label2, CType(resources.GetObject("Label2.IconPadding"), Integer))
        Me.Label2.Name = "Label2"
        Me.CHMFile.SetShowHelp(Me.Label2, CType(resources.GetObject("Label2.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.BT_OK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BT_Annuler, 1, 0)
        Me.ErrorProvider1.SetError(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.Error"))
        Me.CHMFile.SetHelpKeyword(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.IconPadding"), Integer))
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.CHMFile.SetShowHelp(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TableLayoutPanel1, resources.GetString("TableLayoutPanel1.ToolTip"))
        '
        'DG_Cepages
        '
        resources.ApplyResources(Me.DG_Cepages, "DG_Cepages")
        Me.DG_Cepages.AllowUserToResizeColumns = False
        Me.DG_Cepages.AllowUserToResizeRows = False
        Me.DG_Cepages.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Cepages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Cepages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Cepages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NrefDataGridViewTextBoxColumn, Me.CepageDataGridViewComboBoxColumn, Me.TauxCepDataGridViewTextBoxColumn})
        Me.DG_Cepages.DataSource = Me.bs_RefCep
        Me.ErrorProvider1.SetError(Me.DG_Cepages, resources.GetString("DG_Cepages.Error"))
        Me.CHMFile.SetHelpKeyword(Me.DG_Cepages, resources.GetString("DG_Cepages.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DG_Cepages, CType(resources.GetObject("DG_Cepages.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.DG_Cepages, resources.GetString("DG_Cepages.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.DG_Cepages, CType(resources.GetObject("DG_Cepages.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.DG_Cepages, CType(resources.GetObject("DG_Cepages.IconPadding"), Integer))
        Me.DG_Cepages.Name = "DG_Cepages"
        Me.CHMFile.SetShowHelp(Me.DG_Cepages, CType(resources.GetObject("DG_Cepages.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.DG_Cepages, resources.GetString("DG_Cepages.ToolTip"))
        '
        'NrefDataGridViewTextBoxColumn
        '
        Me.NrefDataGridViewTextBoxColumn.DataPropertyName = "N_ref"
        resources.ApplyResources(Me.NrefDataGridViewTextBoxColumn, "NrefDataGridViewTextBoxColumn")
        Me.NrefDataGridViewTextBoxColumn.Name = "NrefDataGridViewTextBoxColumn"
        '
        'CepageDataGridViewComboBoxColumn
        '
        Me.CepageDataGridViewComboBoxColumn.DataPropertyName = "N_cep"
        Me.CepageDataGridViewComboBoxColumn.DataSource = Me.bs_Cepages
        Me.CepageDataGridViewComboBoxColumn.DisplayMember = "Cepage"
        resources.ApplyResources(Me.CepageDataGridViewComboBoxColumn, "CepageDataGridViewComboBoxColumn")
        Me.CepageDataGridViewComboBoxColumn.Name = "CepageDataGridViewComboBoxColumn"
        Me.CepageDataGridViewComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CepageDataGridViewComboBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CepageDataGridViewComboBoxColumn.ValueMember = "N_cep"
        '
        'bs_Cepages
        '
        Me.bs_Cepages.DataMember = "dt_Cepages"
        Me.bs_Cepages.DataSource = Me.CaveDataSet
        '
        'TauxCepDataGridViewTextBoxColumn
        '
        Me.TauxCepDataGridViewTextBoxColumn.DataPropertyName = "TauxCep"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TauxCepDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.TauxCepDataGridViewTextBoxColumn, "TauxCepDataGridViewTextBoxColumn")
        Me.TauxCepDataGridViewTextBoxColumn.Name = "TauxCepDataGridViewTextBoxColumn"
        '
        'bs_RefCep
        '
        Me.bs_RefCep.DataMember = "dt_RefCep"
        Me.bs_RefCep.DataSource = Me.CaveDataSet
        '
        'LB_Cepages
        '
        resources.ApplyResources(Me.LB_Cepages, "LB_Cepages")
        Me.ErrorProvider1.SetError(Me.LB_Cepages, resources.GetString("LB_Cepages.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Cepages, resources.GetString("LB_Cepages.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Cepages, CType(resources.GetObject("LB_Cepages.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Cepages, resources.GetString("LB_Cepages.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Cepages, CType(resources.GetObject("LB_Cepages.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Cepages, CType(resources.GetObject("LB_Cepages.IconPadding"), Integer))
        Me.LB_Cepages.Name = "LB_Cepages"
        Me.CHMFile.SetShowHelp(Me.LB_Cepages, CType(resources.GetObject("LB_Cepages.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_Cepages, resources.GetString("LB_Cepages.ToolTip"))
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Green
        Me.ErrorProvider1.SetError(Me.Label4, resources.GetString("Label4.Error"))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.CHMFile.SetHelpKeyword(Me.Label4, resources.GetString("Label4.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label4, CType(resources.GetObject("Label4.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label4, resources.GetString("Label4.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label4, CType(resources.GetObject("Label4.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label4, CType(resources.GetObject("Label4.IconPadding"), Integer))
        Me.Label4.Name = "Label4"
        Me.CHMFile.SetShowHelp(Me.Label4, CType(resources.GetObject("Label4.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.LB_Cepages)
        Me.Panel2.Controls.Add(Me.DG_Cepages)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.CB_Format)
        Me.Panel2.Controls.Add(Me.TXT_Region)
        Me.Panel2.Controls.Add(Me.TXT_Appellation)
        Me.Panel2.Controls.Add(Me.CB_Couleur)
        Me.Panel2.Controls.Add(Me.TXT_Cuvee)
        Me.Panel2.Controls.Add(Me.LB_Format)
        Me.Panel2.Controls.Add(Me.TXT_Millesime)
        Me.Panel2.Controls.Add(Me.TXT_Apogee)
        Me.Panel2.Controls.Add(Me.LB_Couleur)
        Me.Panel2.Controls.Add(Me.LB_Cuvee)
        Me.Panel2.Controls.Add(Me.LB_Region)
        Me.Panel2.Controls.Add(Me.LB_Appellation)
        Me.Panel2.Controls.Add(Me.LB_Millesime)
        Me.Panel2.Controls.Add(Me.LB_Apogee)
        Me.ErrorProvider1.SetError(Me.Panel2, resources.GetString("Panel2.Error"))
        Me.CHMFile.SetHelpKeyword(Me.Panel2, resources.GetString("Panel2.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Panel2, CType(resources.GetObject("Panel2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Panel2, resources.GetString("Panel2.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Panel2, CType(resources.GetObject("Panel2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Panel2, CType(resources.GetObject("Panel2.IconPadding"), Integer))
        Me.Panel2.Name = "Panel2"
        Me.CHMFile.SetShowHelp(Me.Panel2, CType(resources.GetObject("Panel2.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.Panel2, resources.GetString("Panel2.ToolTip"))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.LimeGreen
        Me.ErrorProvider1.SetError(Me.Label3, resources.GetString("Label3.Error"))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.CHMFile.SetHelpKeyword(Me.Label3, resources.GetString("Label3.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label3, CType(resources.GetObject("Label3.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label3, resources.GetString("Label3.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label3, CType(resources.GetObject("Label3.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label3, CType(resources.GetObject("Label3.IconPadding"), Integer))
        Me.Label3.Name = "Label3"
        Me.CHMFile.SetShowHelp(Me.Label3, CType(resources.GetObject("Label3.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.CB_Pays)
        Me.Panel1.Controls.Add(Me.LB_Complements)
        Me.Panel1.Controls.Add(Me.TXT_Complements)
        Me.Panel1.Controls.Add(Me.TXT_Proprio)
        Me.Panel1.Controls.Add(Me.LB_Pays)
        Me.Panel1.Controls.Add(Me.LB_Domaine)
        Me.Panel1.Controls.Add(Me.TXT_Domaine)
        Me.Panel1.Controls.Add(Me.LB_Proprio)
        Me.ErrorProvider1.SetError(Me.Panel1, resources.GetString("Panel1.Error"))
        Me.CHMFile.SetHelpKeyword(Me.Panel1, resources.GetString("Panel1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Panel1, CType(resources.GetObject("Panel1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Panel1, resources.GetString("Panel1.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Panel1, CType(resources.GetObject("Panel1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Panel1, CType(resources.GetObject("Panel1.IconPadding"), Integer))
        Me.Panel1.Name = "Panel1"
        Me.CHMFile.SetShowHelp(Me.Panel1, CType(resources.GetObject("Panel1.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'ta_References
        '
        Me.ta_References.ClearBeforeFill = True
        '
        'ta_Format
        '
        Me.ta_Format.ClearBeforeFill = True
        '
        'CHMFile
        '
        resources.ApplyResources(Me.CHMFile, "CHMFile")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        resources.ApplyResources(Me.ErrorProvider1, "ErrorProvider1")
        '
        'ta_Pays
        '
        Me.ta_Pays.ClearBeforeFill = True
        '
        'ta_RefCep
        '
        Me.ta_RefCep.ClearBeforeFill = True
        '
        'ta_Cepages
        '
        Me.ta_Cepages.ClearBeforeFill = True
        '
        'FORM_Référence
        '
        Me.AcceptButton = Me.BT_OK
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BT_Annuler
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.LB_EnregistrementConfirmé)
        Me.Controls.Add(Me.LB_ListeAppellations)
        Me.Controls.Add(Me.TS_Appellations)
        Me.Controls.Add(Me.TS_Régions)
        Me.Controls.Add(Me.LB_ListeRegions)
        Me.Controls.Add(Me.LIST_Appellations)
        Me.Controls.Add(Me.LIST_Regions)
        Me.CHMFile.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me, resources.GetString("$this.HelpString"))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FORM_Référence"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        Me.InfoBulle.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        CType(Me.bs_Couleurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bs_Couleurs.Sort = "Couleur"
        Me.CMS_Régions.ResumeLayout(False)
        CType(Me.bs_Regions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bs_Regions.Sort = "Region"
        Me.CMS_Appellations.ResumeLayout(False)
        CType(Me.bs_Appellations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bs_Appellations.Sort = "Appellation"
        Me.TS_Régions.ResumeLayout(False)
        Me.TS_Régions.PerformLayout()
        Me.TS_Appellations.ResumeLayout(False)
        Me.TS_Appellations.PerformLayout()
        CType(Me.bs_Format, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bs_Format.Sort = ""
        CType(Me.bs_Pays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DG_Cepages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_Cepages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_RefCep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
