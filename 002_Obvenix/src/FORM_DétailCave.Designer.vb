Partial Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FORM_DétailCave))
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DG_CaveListeContenu = New System.Windows.Forms.DataGridView()
        Me.N_ref = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.N_vin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Région = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Appellation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Couleur = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Domaine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proprio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Complements = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cuvee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cepages = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Millesime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Format = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Apogee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantiteDetenue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CMS_ContenuParent = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSI_ModifierReference = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_AjouterReference = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_SupprimerReference = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_DisplayReference = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSI_ModifierVin = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_AjouterVin = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_SupprimerVin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSI_Filtrer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSI_Figer = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Libérer = New System.Windows.Forms.ToolStripMenuItem()
        Me.bs_CaveListeContenu = New System.Windows.Forms.BindingSource(Me.components)
        Me.CaveDataSet = New Obvenix.CaveDataSet()
        Me.DG_ListeDegust = New System.Windows.Forms.DataGridView()
        Me.DateDegust2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pays2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Région2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Appellation2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Couleur2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Domaine2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cuvee2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cepages2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Millesime2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mets2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Guests2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rating2 = New CustomWinFormControls.DataGridViewStarRateColumn()
        Me.Accord2 = New CustomWinFormControls.DataGridViewStarRateColumn()
        Me.N_ref2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.N_vin2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.N_consom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bs_ListeDegust = New System.Windows.Forms.BindingSource(Me.components)
        Me.BN_ContenuParent = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BN_ContenuParent_CountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BN_ContenuParent_MoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BN_ContenuParent_MovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_ContenuParent_PositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_ContenuParent_MoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BN_ContenuParent_MoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.BT_Minimize = New System.Windows.Forms.ToolStripButton()
        Me.BT_GestionColonnesCaveListeContenu = New System.Windows.Forms.ToolStripSplitButton()
        Me.QtéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RégionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppellationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouleurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DomaineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropriétaireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComplémentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CuvéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CépagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MillésimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApogéeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.RéinitCaveListeContenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BT_Maximize = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BT_GestionColonnesListeDegust = New System.Windows.Forms.ToolStripSplitButton()
        Me.DateDegust2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pays2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Region2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Appellation2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Couleur2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Domaine2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cuvee2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cepages2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Millesime2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mets2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Guests2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rating2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Accord2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.RéinitListeDegustToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LB_NbBouteilles = New System.Windows.Forms.ToolStripLabel()
        Me.TXT_NB = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.LB_ValeurCave = New System.Windows.Forms.ToolStripLabel()
        Me.TXT_Valeur = New System.Windows.Forms.ToolStripTextBox()
        Me.BT_AjouterVin = New System.Windows.Forms.ToolStripButton()
        Me.LB_ContenuCave = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DG_HistoriqueAchats = New DataGridViewWithRowValidating()
        Me.NachatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NrefDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateAchat = New CustomWinFormControls.DataGridViewDateTimePickerColumn()
        Me.PrixAchat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LieuAchat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QteAchat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bs_VinsAchat = New System.Windows.Forms.BindingSource(Me.components)
        Me.BN_VinsAchat = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BN_VinsAchat_AddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.BN_VinsAchat_MoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BN_VinsAchat_MovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_VinsAchat_PositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_VinsAchat_MoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BN_VinsAchat_MoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_VinsAchat_DeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.BT_GestionColonnesHistoriqueAchats = New System.Windows.Forms.ToolStripSplitButton()
        Me.DateAchatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrixAchatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LieuAchatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QteAchatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.RéinitHistoriqueAchatsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.LB_DétailAchats = New System.Windows.Forms.Label()
        Me.LB_Accord = New System.Windows.Forms.Label()
        Me.SR_Accord = New CustomWinFormControls.StarRate()
        Me.bs_VinsConsom = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BN_VinsConsommés = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BN_VinsConsommés_CountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BN_VinsConsommés_MoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BN_VinsConsommés_MovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_VinsConsommés_PositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_VinsConsommés_MoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BN_VinsConsommés_MoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_VinsConsommés_AddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BN_VinsConsommés_DeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BN_VinsConsommés_Enregistrer = New System.Windows.Forms.ToolStripButton()
        Me.BN_VinsConsommés_Annuler = New System.Windows.Forms.ToolStripButton()
        Me.BN_VinsConsommés_ModifEnCours = New System.Windows.Forms.ToolStripLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LB_DétailDégustations = New System.Windows.Forms.Label()
        Me.SR_Rating = New CustomWinFormControls.StarRate()
        Me.LB_DateDégustation = New System.Windows.Forms.Label()
        Me.LB_QtéConsommée = New System.Windows.Forms.Label()
        Me.TXT_Invités = New System.Windows.Forms.TextBox()
        Me.TXT_Mets = New System.Windows.Forms.TextBox()
        Me.LB_QualitéPrix = New System.Windows.Forms.Label()
        Me.TXT_NotesDégustation = New System.Windows.Forms.TextBox()
        Me.LB_Invités = New System.Windows.Forms.Label()
        Me.LB_NotesDégustation = New System.Windows.Forms.Label()
        Me.LB_Mets = New System.Windows.Forms.Label()
        Me.DTP_DateDégustation = New System.Windows.Forms.DateTimePicker()
        Me.NUM_QtéConsommée = New NumericUpDownWithUserEdit()
        Me.bs_ListeInvites = New System.Windows.Forms.BindingSource(Me.components)
        Me.bs_ListeMets = New System.Windows.Forms.BindingSource(Me.components)
        Me.GB_CritèresCaveListeContenu = New System.Windows.Forms.GroupBox()
        Me.LB_FiltreActif = New System.Windows.Forms.Label()
        Me.LB_Couleur = New System.Windows.Forms.Label()
        Me.TXT_Apogée = New System.Windows.Forms.TextBox()
        Me.LB_Appelation = New System.Windows.Forms.Label()
        Me.CB_Appellation = New System.Windows.Forms.ComboBox()
        Me.bs_Appellations = New System.Windows.Forms.BindingSource(Me.components)
        Me.LB_Apogée = New System.Windows.Forms.Label()
        Me.CHK_RuptureDeStock = New System.Windows.Forms.CheckBox()
        Me.CB_ApogéeOpérateur = New System.Windows.Forms.ComboBox()
        Me.CB_Couleur = New System.Windows.Forms.ComboBox()
        Me.bs_Couleurs = New System.Windows.Forms.BindingSource(Me.components)
        Me.CB_MillésimeOpérateur = New System.Windows.Forms.ComboBox()
        Me.TXT_Millésime = New System.Windows.Forms.TextBox()
        Me.CB_AppellationOperateur = New System.Windows.Forms.ComboBox()
        Me.LB_Millésime = New System.Windows.Forms.Label()
        Me.CB_Région = New System.Windows.Forms.ComboBox()
        Me.bs_Regions = New System.Windows.Forms.BindingSource(Me.components)
        Me.LB_Région = New System.Windows.Forms.Label()
        Me.GB_CritèresListeDegust = New System.Windows.Forms.GroupBox()
        Me.NUM_Rating = New NumericUpDownWithUserEdit()
        Me.CB_RatingOpérateur = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NUM_Accord = New NumericUpDownWithUserEdit()
        Me.CB_AccordOpérateur = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Invités = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Mets = New System.Windows.Forms.ComboBox()
        Me.CB_InvitéOpérateur = New System.Windows.Forms.ComboBox()
        Me.CB_MetsOpérateur = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.InfoBulle = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tab_Livredecave = New System.Windows.Forms.TabPage()
        Me.TS_Livredecave = New System.Windows.Forms.ToolStrip()
        Me.BT_Contenu = New System.Windows.Forms.ToolStripButton()
        Me.BT_HistoriqueDégustations = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.BT_RéinitCritères = New System.Windows.Forms.ToolStripButton()
        Me.Tab_Statistiques = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Chart_Contenu = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CMS_Chart_Contenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSI_SortByQty = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_SortRegroupementContenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSSL_Min = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL_Max = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL_Total = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL_Mean = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LB_TitreGraphique = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TS_Statistiques = New System.Windows.Forms.ToolStrip()
        Me.BT_stat_contenu = New System.Windows.Forms.ToolStripButton()
        Me.BT_stat_consom = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSI_CopyChart = New System.Windows.Forms.ToolStripButton()
        Me.LB_Colonnes = New System.Windows.Forms.Label()
        Me.DTP_MaxDate = New System.Windows.Forms.DateTimePicker()
        Me.DTP_MinDate = New System.Windows.Forms.DateTimePicker()
        Me.CB_Colonnes = New System.Windows.Forms.ComboBox()
        Me.LB_Plage = New System.Windows.Forms.Label()
        Me.CB_Plage = New System.Windows.Forms.ComboBox()
        Me.LB_DateMax = New System.Windows.Forms.Label()
        Me.LB_DateMin = New System.Windows.Forms.Label()
        Me.LB_PériodeAnalyse = New System.Windows.Forms.Label()
        Me.LB_Ordonnée = New System.Windows.Forms.Label()
        Me.CB_Regroupement = New System.Windows.Forms.ComboBox()
        Me.CB_Ordonnée = New System.Windows.Forms.ComboBox()
        Me.LB_Regroupement = New System.Windows.Forms.Label()
        Me.TC_Main = New System.Windows.Forms.TabControl()
        Me.Menu_Main = New System.Windows.Forms.MenuStrip()
        Me.TSI_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_ReinitDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_BackupRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Configuration = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Langue = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_English = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_French = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_AutomaticUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSI_Options = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_HelpMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Web = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Assistance = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSI_Buy = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS_Chart_Degust = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSI_SortBarASC = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_SortBarDESC = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSI_SortRegroupementDegust = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.CHMFile = New System.Windows.Forms.HelpProvider()
        Me.ta_References = New Obvenix.CaveDataSetTableAdapters.ta_References()
        Me.ta_VinsConsom = New Obvenix.CaveDataSetTableAdapters.ta_VinsConsom()
        Me.ta_VinsAchat = New Obvenix.CaveDataSetTableAdapters.ta_VinsAchat()
        Me.ta_CaveListeContenu = New Obvenix.CaveDataSetTableAdapters.ta_CaveListeContenu()
        Me.ta_Vins = New Obvenix.CaveDataSetTableAdapters.ta_Vins()
        Me.ta_Appellations = New Obvenix.CaveDataSetTableAdapters.ta_Appellations()
        Me.ta_Pays = New Obvenix.CaveDataSetTableAdapters.ta_Pays()
        Me.ta_Regions = New Obvenix.CaveDataSetTableAdapters.ta_Regions()
        Me.ta_Couleurs = New Obvenix.CaveDataSetTableAdapters.ta_Couleurs()
        Me.ta_ListeDegust = New Obvenix.CaveDataSetTableAdapters.ta_ListeDegust()
        Me.ta_ListeMets = New Obvenix.CaveDataSetTableAdapters.ta_ListeMets()
        Me.ta_ListeInvites = New Obvenix.CaveDataSetTableAdapters.ta_ListeInvites()
        Me.ta_APPSETTINGS = New Obvenix.CaveDataSetTableAdapters.ta_APPSETTINGS()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DG_CaveListeContenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_ContenuParent.SuspendLayout()
        CType(Me.bs_CaveListeContenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_ListeDegust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_ListeDegust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BN_ContenuParent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BN_ContenuParent.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DG_HistoriqueAchats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_VinsAchat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BN_VinsAchat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BN_VinsAchat.SuspendLayout()
        CType(Me.bs_VinsConsom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BN_VinsConsommés, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BN_VinsConsommés.SuspendLayout()
        CType(Me.NUM_QtéConsommée, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_ListeInvites, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_ListeMets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_CritèresCaveListeContenu.SuspendLayout()
        CType(Me.bs_Appellations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_Couleurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_Regions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_CritèresListeDegust.SuspendLayout()
        CType(Me.NUM_Rating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM_Accord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Tab_Livredecave.SuspendLayout()
        Me.TS_Livredecave.SuspendLayout()
        Me.Tab_Statistiques.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Chart_Contenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_Chart_Contenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TS_Statistiques.SuspendLayout()
        Me.TC_Main.SuspendLayout()
        Me.Menu_Main.SuspendLayout()
        Me.CMS_Chart_Degust.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DG_CaveListeContenu)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DG_ListeDegust)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BN_ContenuParent)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LB_ContenuCave)
        Me.CHMFile.SetShowHelp(Me.SplitContainer1.Panel1, CType(resources.GetObject("SplitContainer1.Panel1.ShowHelp"), Boolean))
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.CHMFile.SetShowHelp(Me.SplitContainer1.Panel2, CType(resources.GetObject("SplitContainer1.Panel2.ShowHelp"), Boolean))
        Me.CHMFile.SetShowHelp(Me.SplitContainer1, CType(resources.GetObject("SplitContainer1.ShowHelp"), Boolean))
        '
        'DG_CaveListeContenu
        '
        Me.DG_CaveListeContenu.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.DG_CaveListeContenu.AllowUserToAddRows = False
        Me.DG_CaveListeContenu.AllowUserToDeleteRows = False
        Me.DG_CaveListeContenu.AllowUserToOrderColumns = True
        Me.DG_CaveListeContenu.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DG_CaveListeContenu.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_CaveListeContenu.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_CaveListeContenu.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DG_CaveListeContenu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_CaveListeContenu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.N_ref, Me.N_vin, Me.Pays, Me.Région, Me.Appellation, Me.Couleur, Me.Domaine, Me.Proprio, Me.Complements, Me.Cuvee, Me.Cepages, Me.Millesime, Me.Format, Me.Apogee, Me.QuantiteDetenue})
        Me.DG_CaveListeContenu.ContextMenuStrip = Me.CMS_ContenuParent
        Me.DG_CaveListeContenu.DataSource = Me.bs_CaveListeContenu
        resources.ApplyResources(Me.DG_CaveListeContenu, "DG_CaveListeContenu")
        Me.DG_CaveListeContenu.GridColor = System.Drawing.SystemColors.Control
        Me.CHMFile.SetHelpKeyword(Me.DG_CaveListeContenu, resources.GetString("DG_CaveListeContenu.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DG_CaveListeContenu, CType(resources.GetObject("DG_CaveListeContenu.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.DG_CaveListeContenu.MultiSelect = False
        Me.DG_CaveListeContenu.Name = "DG_CaveListeContenu"
        Me.DG_CaveListeContenu.ReadOnly = True
        Me.DG_CaveListeContenu.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG_CaveListeContenu.RowTemplate.Height = 18
        Me.DG_CaveListeContenu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CHMFile.SetShowHelp(Me.DG_CaveListeContenu, CType(resources.GetObject("DG_CaveListeContenu.ShowHelp"), Boolean))
        '
        'N_ref
        '
        Me.N_ref.DataPropertyName = "N_ref"
        resources.ApplyResources(Me.N_ref, "N_ref")
        Me.N_ref.Name = "N_ref"
        Me.N_ref.ReadOnly = True
        '
        'N_vin
        '
        Me.N_vin.DataPropertyName = "N_vin"
        resources.ApplyResources(Me.N_vin, "N_vin")
        Me.N_vin.Name = "N_vin"
        Me.N_vin.ReadOnly = True
        '
        'Pays
        '
        Me.Pays.DataPropertyName = "Pays"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pays.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.Pays, "Pays")
        Me.Pays.Name = "Pays"
        Me.Pays.ReadOnly = True
        '
        'Région
        '
        Me.Région.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Région.DataPropertyName = "Region"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Région.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.Région, "Région")
        Me.Région.Name = "Région"
        Me.Région.ReadOnly = True
        '
        'Appellation
        '
        Me.Appellation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Appellation.DataPropertyName = "Appellation"
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appellation.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.Appellation, "Appellation")
        Me.Appellation.Name = "Appellation"
        Me.Appellation.ReadOnly = True
        '
        'Couleur
        '
        Me.Couleur.DataPropertyName = "Couleur"
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Couleur.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.Couleur, "Couleur")
        Me.Couleur.Name = "Couleur"
        Me.Couleur.ReadOnly = True
        '
        'Domaine
        '
        Me.Domaine.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Domaine.DataPropertyName = "Domaine"
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Domaine.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.Domaine, "Domaine")
        Me.Domaine.Name = "Domaine"
        Me.Domaine.ReadOnly = True
        '
        'Proprio
        '
        Me.Proprio.DataPropertyName = "Proprio"
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Proprio.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.Proprio, "Proprio")
        Me.Proprio.Name = "Proprio"
        Me.Proprio.ReadOnly = True
        '
        'Complements
        '
        Me.Complements.DataPropertyName = "Complements"
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Complements.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.Complements, "Complements")
        Me.Complements.Name = "Complements"
        Me.Complements.ReadOnly = True
        '
        'Cuvee
        '
        Me.Cuvee.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Cuvee.DataPropertyName = "Cuvee"
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cuvee.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.Cuvee, "Cuvee")
        Me.Cuvee.Name = "Cuvee"
        Me.Cuvee.ReadOnly = True
        '
        'Cepages
        '
        resources.ApplyResources(Me.Cepages, "Cepages")
        Me.Cepages.Name = "Cepages"
        Me.Cepages.ReadOnly = True
        '
        'Millesime
        '
        Me.Millesime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Millesime.DataPropertyName = "Millesime"
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Millesime.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.Millesime, "Millesime")
        Me.Millesime.Name = "Millesime"
        Me.Millesime.ReadOnly = True
        '
        'Format
        '
        Me.Format.DataPropertyName = "Format"
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Format.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.Format, "Format")
        Me.Format.Name = "Format"
        Me.Format.ReadOnly = True
        '
        'Apogee
        '
        Me.Apogee.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Apogee.DataPropertyName = "Apogee"
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Apogee.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.Apogee, "Apogee")
        Me.Apogee.Name = "Apogee"
        Me.Apogee.ReadOnly = True
        '
        'QuantiteDetenue
        '
        Me.QuantiteDetenue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.QuantiteDetenue.DataPropertyName = "QuantiteDetenue"
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantiteDetenue.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.QuantiteDetenue, "QuantiteDetenue")
        Me.QuantiteDetenue.Name = "QuantiteDetenue"
        Me.QuantiteDetenue.ReadOnly = True
        '
        'CMS_ContenuParent
        '
        Me.CMS_ContenuParent.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_ModifierReference, Me.TSI_AjouterReference, Me.TSI_SupprimerReference, Me.TSI_DisplayReference, Me.ToolStripSeparator13, Me.TSI_ModifierVin, Me.TSI_AjouterVin, Me.TSI_SupprimerVin, Me.ToolStripSeparator15, Me.TSI_Filtrer, Me.ToolStripSeparator19, Me.TSI_Figer, Me.TSI_Libérer})
        Me.CMS_ContenuParent.Name = "CMS_CaveListeContenu"
        Me.CHMFile.SetShowHelp(Me.CMS_ContenuParent, CType(resources.GetObject("CMS_ContenuParent.ShowHelp"), Boolean))
        resources.ApplyResources(Me.CMS_ContenuParent, "CMS_ContenuParent")
        '
        'TSI_ModifierReference
        '
        resources.ApplyResources(Me.TSI_ModifierReference, "TSI_ModifierReference")
        Me.TSI_ModifierReference.Name = "TSI_ModifierReference"
        '
        'TSI_AjouterReference
        '
        resources.ApplyResources(Me.TSI_AjouterReference, "TSI_AjouterReference")
        Me.TSI_AjouterReference.Name = "TSI_AjouterReference"
        '
        'TSI_SupprimerReference
        '
        resources.ApplyResources(Me.TSI_SupprimerReference, "TSI_SupprimerReference")
        Me.TSI_SupprimerReference.Name = "TSI_SupprimerReference"
        '
        'TSI_DisplayReference
        '
        Me.TSI_DisplayReference.Image = My.Resources.Resources.icon_contenu1
        Me.TSI_DisplayReference.Name = "TSI_DisplayReference"
        resources.ApplyResources(Me.TSI_DisplayReference, "TSI_DisplayReference")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'TSI_ModifierVin
        '
        resources.ApplyResources(Me.TSI_ModifierVin, "TSI_ModifierVin")
        Me.TSI_ModifierVin.Name = "TSI_ModifierVin"
        '
        'TSI_AjouterVin
        '
        resources.ApplyResources(Me.TSI_AjouterVin, "TSI_AjouterVin")
        Me.TSI_AjouterVin.Name = "TSI_AjouterVin"
        '
        'TSI_SupprimerVin
        '
        resources.ApplyResources(Me.TSI_SupprimerVin, "TSI_SupprimerVin")
        Me.TSI_SupprimerVin.Name = "TSI_SupprimerVin"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'TSI_Filtrer
        '
        resources.ApplyResources(Me.TSI_Filtrer, "TSI_Filtrer")
        Me.TSI_Filtrer.Name = "TSI_Filtrer"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'TSI_Figer
        '
        Me.TSI_Figer.Name = "TSI_Figer"
        resources.ApplyResources(Me.TSI_Figer, "TSI_Figer")
        '
        'TSI_Libérer
        '
        resources.ApplyResources(Me.TSI_Libérer, "TSI_Libérer")
        Me.TSI_Libérer.Name = "TSI_Libérer"
        '
        'bs_CaveListeContenu
        '
        Me.bs_CaveListeContenu.DataMember = "dt_CaveListeContenu"
        Me.bs_CaveListeContenu.DataSource = Me.CaveDataSet
        '
        'CaveDataSet
        '
        Me.CaveDataSet.DataSetName = "CaveDataSet"
        Me.CaveDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DG_ListeDegust
        '
        Me.DG_ListeDegust.AllowUserToAddRows = False
        Me.DG_ListeDegust.AllowUserToDeleteRows = False
        Me.DG_ListeDegust.AllowUserToOrderColumns = True
        Me.DG_ListeDegust.AllowUserToResizeRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DG_ListeDegust.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DG_ListeDegust.AutoGenerateColumns = False
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_ListeDegust.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DG_ListeDegust.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_ListeDegust.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateDegust2, Me.Pays2, Me.Région2, Me.Appellation2, Me.Couleur2, Me.Domaine2, Me.Cuvee2, Me.Cepages2, Me.Millesime2, Me.Mets2, Me.Guests2, Me.Rating2, Me.Accord2, Me.N_ref2, Me.N_vin2, Me.N_consom})
        Me.DG_ListeDegust.ContextMenuStrip = Me.CMS_ContenuParent
        Me.DG_ListeDegust.DataSource = Me.bs_ListeDegust
        resources.ApplyResources(Me.DG_ListeDegust, "DG_ListeDegust")
        Me.DG_ListeDegust.GridColor = System.Drawing.SystemColors.Control
        Me.CHMFile.SetHelpKeyword(Me.DG_ListeDegust, resources.GetString("DG_ListeDegust.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DG_ListeDegust, CType(resources.GetObject("DG_ListeDegust.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.DG_ListeDegust.MultiSelect = False
        Me.DG_ListeDegust.Name = "DG_ListeDegust"
        Me.DG_ListeDegust.ReadOnly = True
        Me.DG_ListeDegust.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG_ListeDegust.RowTemplate.Height = 18
        Me.DG_ListeDegust.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CHMFile.SetShowHelp(Me.DG_ListeDegust, CType(resources.GetObject("DG_ListeDegust.ShowHelp"), Boolean))
        '
        'DateDegust2
        '
        Me.DateDegust2.DataPropertyName = "DateDegust"
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.Format = "d"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DateDegust2.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.DateDegust2, "DateDegust2")
        Me.DateDegust2.Name = "DateDegust2"
        Me.DateDegust2.ReadOnly = True
        '
        'Pays2
        '
        Me.Pays2.DataPropertyName = "Pays"
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pays2.DefaultCellStyle = DataGridViewCellStyle18
        resources.ApplyResources(Me.Pays2, "Pays2")
        Me.Pays2.Name = "Pays2"
        Me.Pays2.ReadOnly = True
        '
        'Région2
        '
        Me.Région2.DataPropertyName = "Region"
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Région2.DefaultCellStyle = DataGridViewCellStyle19
        resources.ApplyResources(Me.Région2, "Région2")
        Me.Région2.Name = "Région2"
        Me.Région2.ReadOnly = True
        '
        'Appellation2
        '
        Me.Appellation2.DataPropertyName = "Appellation"
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appellation2.DefaultCellStyle = DataGridViewCellStyle20
        resources.ApplyResources(Me.Appellation2, "Appellation2")
        Me.Appellation2.Name = "Appellation2"
        Me.Appellation2.ReadOnly = True
        '
        'Couleur2
        '
        Me.Couleur2.DataPropertyName = "Couleur"
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Couleur2.DefaultCellStyle = DataGridViewCellStyle21
        resources.ApplyResources(Me.Couleur2, "Couleur2")
        Me.Couleur2.Name = "Couleur2"
        Me.Couleur2.ReadOnly = True
        '
        'Domaine2
        '
        Me.Domaine2.DataPropertyName = "Domaine"
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Domaine2.DefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.Domaine2, "Domaine2")
        Me.Domaine2.Name = "Domaine2"
        Me.Domaine2.ReadOnly = True
        '
        'Cuvee2
        '
        Me.Cuvee2.DataPropertyName = "Cuvee"
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cuvee2.DefaultCellStyle = DataGridViewCellStyle23
        resources.ApplyResources(Me.Cuvee2, "Cuvee2")
        Me.Cuvee2.Name = "Cuvee2"
        Me.Cuvee2.ReadOnly = True
        '
        'Cepages2
        '
        resources.ApplyResources(Me.Cepages2, "Cepages2")
        Me.Cepages2.Name = "Cepages2"
        Me.Cepages2.ReadOnly = True
        '
        'Millesime2
        '
        Me.Millesime2.DataPropertyName = "Millesime"
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Millesime2.DefaultCellStyle = DataGridViewCellStyle24
        resources.ApplyResources(Me.Millesime2, "Millesime2")
        Me.Millesime2.Name = "Millesime2"
        Me.Millesime2.ReadOnly = True
        '
        'Mets2
        '
        Me.Mets2.DataPropertyName = "Mets"
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mets2.DefaultCellStyle = DataGridViewCellStyle25
        resources.ApplyResources(Me.Mets2, "Mets2")
        Me.Mets2.Name = "Mets2"
        Me.Mets2.ReadOnly = True
        '
        'Guests2
        '
        Me.Guests2.DataPropertyName = "Guests"
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Guests2.DefaultCellStyle = DataGridViewCellStyle26
        resources.ApplyResources(Me.Guests2, "Guests2")
        Me.Guests2.Name = "Guests2"
        Me.Guests2.ReadOnly = True
        '
        'Rating2
        '
        Me.Rating2.DataPropertyName = "Rating"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rating2.DefaultCellStyle = DataGridViewCellStyle27
        resources.ApplyResources(Me.Rating2, "Rating2")
        Me.Rating2.Name = "Rating2"
        Me.Rating2.ReadOnly = True
        Me.Rating2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Rating2.StarAlignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Rating2.StarHeight = 15
        Me.Rating2.StarImage = CType(resources.GetObject("Rating2.StarImage"), System.Drawing.Image)
        Me.Rating2.StarWidth = 15
        '
        'Accord2
        '
        Me.Accord2.DataPropertyName = "Accord"
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accord2.DefaultCellStyle = DataGridViewCellStyle28
        resources.ApplyResources(Me.Accord2, "Accord2")
        Me.Accord2.Name = "Accord2"
        Me.Accord2.ReadOnly = True
        Me.Accord2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Accord2.StarAlignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Accord2.StarHeight = 15
        Me.Accord2.StarImage = CType(resources.GetObject("Accord2.StarImage"), System.Drawing.Image)
        Me.Accord2.StarWidth = 15
        '
        'N_ref2
        '
        Me.N_ref2.DataPropertyName = "N_ref"
        resources.ApplyResources(Me.N_ref2, "N_ref2")
        Me.N_ref2.Name = "N_ref2"
        Me.N_ref2.ReadOnly = True
        '
        'N_vin2
        '
        Me.N_vin2.DataPropertyName = "N_vin"
        resources.ApplyResources(Me.N_vin2, "N_vin2")
        Me.N_vin2.Name = "N_vin2"
        Me.N_vin2.ReadOnly = True
        '
        'N_consom
        '
        Me.N_consom.DataPropertyName = "N_consom"
        resources.ApplyResources(Me.N_consom, "N_consom")
        Me.N_consom.Name = "N_consom"
        Me.N_consom.ReadOnly = True
        '
        'bs_ListeDegust
        '
        Me.bs_ListeDegust.DataMember = "dt_ListeDegust"
        Me.bs_ListeDegust.DataSource = Me.CaveDataSet
        '
        'BN_ContenuParent
        '
        Me.BN_ContenuParent.AddNewItem = Nothing
        resources.ApplyResources(Me.BN_ContenuParent, "BN_ContenuParent")
        Me.BN_ContenuParent.CountItem = Me.BN_ContenuParent_CountItem
        Me.BN_ContenuParent.CountItemFormat = "/ {0}"
        Me.BN_ContenuParent.DeleteItem = Nothing
        Me.BN_ContenuParent.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CHMFile.SetHelpKeyword(Me.BN_ContenuParent, resources.GetString("BN_ContenuParent.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BN_ContenuParent, CType(resources.GetObject("BN_ContenuParent.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BN_ContenuParent.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BN_ContenuParent_MoveFirstItem, Me.BN_ContenuParent_MovePreviousItem, Me.ToolStripSeparator1, Me.BN_ContenuParent_PositionItem, Me.BN_ContenuParent_CountItem, Me.ToolStripSeparator2, Me.BN_ContenuParent_MoveNextItem, Me.BN_ContenuParent_MoveLastItem, Me.ToolStripSeparator10, Me.BT_Minimize, Me.BT_GestionColonnesCaveListeContenu, Me.BT_Maximize, Me.ToolStripSeparator3, Me.BT_GestionColonnesListeDegust, Me.LB_NbBouteilles, Me.TXT_NB, Me.ToolStripSeparator12, Me.LB_ValeurCave, Me.TXT_Valeur, Me.BT_AjouterVin})
        Me.BN_ContenuParent.MoveFirstItem = Me.BN_ContenuParent_MoveFirstItem
        Me.BN_ContenuParent.MoveLastItem = Me.BN_ContenuParent_MoveLastItem
        Me.BN_ContenuParent.MoveNextItem = Me.BN_ContenuParent_MoveNextItem
        Me.BN_ContenuParent.MovePreviousItem = Me.BN_ContenuParent_MovePreviousItem
        Me.BN_ContenuParent.Name = "BN_ContenuParent"
        Me.BN_ContenuParent.PositionItem = Me.BN_ContenuParent_PositionItem
        Me.CHMFile.SetShowHelp(Me.BN_ContenuParent, CType(resources.GetObject("BN_ContenuParent.ShowHelp"), Boolean))
        '
        'BN_ContenuParent_CountItem
        '
        Me.BN_ContenuParent_CountItem.Name = "BN_ContenuParent_CountItem"
        resources.ApplyResources(Me.BN_ContenuParent_CountItem, "BN_ContenuParent_CountItem")
        '
        'BN_ContenuParent_MoveFirstItem
        '
        Me.BN_ContenuParent_MoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_ContenuParent_MoveFirstItem, "BN_ContenuParent_MoveFirstItem")
        Me.BN_ContenuParent_MoveFirstItem.Name = "BN_ContenuParent_MoveFirstItem"
        '
        'BN_ContenuParent_MovePreviousItem
        '
        Me.BN_ContenuParent_MovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_ContenuParent_MovePreviousItem, "BN_ContenuParent_MovePreviousItem")
        Me.BN_ContenuParent_MovePreviousItem.Name = "BN_ContenuParent_MovePreviousItem"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'BN_ContenuParent_PositionItem
        '
        resources.ApplyResources(Me.BN_ContenuParent_PositionItem, "BN_ContenuParent_PositionItem")
        Me.BN_ContenuParent_PositionItem.Name = "BN_ContenuParent_PositionItem"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'BN_ContenuParent_MoveNextItem
        '
        Me.BN_ContenuParent_MoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_ContenuParent_MoveNextItem, "BN_ContenuParent_MoveNextItem")
        Me.BN_ContenuParent_MoveNextItem.Name = "BN_ContenuParent_MoveNextItem"
        '
        'BN_ContenuParent_MoveLastItem
        '
        Me.BN_ContenuParent_MoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_ContenuParent_MoveLastItem, "BN_ContenuParent_MoveLastItem")
        Me.BN_ContenuParent_MoveLastItem.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.BN_ContenuParent_MoveLastItem.Name = "BN_ContenuParent_MoveLastItem"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'BT_Minimize
        '
        Me.BT_Minimize.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BT_Minimize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_Minimize, "BT_Minimize")
        Me.BT_Minimize.Name = "BT_Minimize"
        '
        'BT_GestionColonnesCaveListeContenu
        '
        Me.BT_GestionColonnesCaveListeContenu.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BT_GestionColonnesCaveListeContenu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BT_GestionColonnesCaveListeContenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BT_GestionColonnesCaveListeContenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QtéToolStripMenuItem, Me.PaysToolStripMenuItem, Me.RégionToolStripMenuItem, Me.AppellationToolStripMenuItem, Me.CouleurToolStripMenuItem, Me.DomaineToolStripMenuItem, Me.PropriétaireToolStripMenuItem, Me.ComplémentsToolStripMenuItem, Me.CuvéeToolStripMenuItem, Me.CépagesToolStripMenuItem, Me.MillésimeToolStripMenuItem, Me.ApogéeToolStripMenuItem, Me.FormatToolStripMenuItem, Me.ToolStripSeparator9, Me.RéinitCaveListeContenuToolStripMenuItem})
        resources.ApplyResources(Me.BT_GestionColonnesCaveListeContenu, "BT_GestionColonnesCaveListeContenu")
        Me.BT_GestionColonnesCaveListeContenu.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.BT_GestionColonnesCaveListeContenu.Name = "BT_GestionColonnesCaveListeContenu"
        '
        'QtéToolStripMenuItem
        '
        Me.QtéToolStripMenuItem.Checked = True
        Me.QtéToolStripMenuItem.CheckOnClick = True
        Me.QtéToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.QtéToolStripMenuItem, "QtéToolStripMenuItem")
        Me.QtéToolStripMenuItem.Name = "QtéToolStripMenuItem"
        '
        'PaysToolStripMenuItem
        '
        Me.PaysToolStripMenuItem.CheckOnClick = True
        Me.PaysToolStripMenuItem.Name = "PaysToolStripMenuItem"
        resources.ApplyResources(Me.PaysToolStripMenuItem, "PaysToolStripMenuItem")
        '
        'RégionToolStripMenuItem
        '
        Me.RégionToolStripMenuItem.Checked = True
        Me.RégionToolStripMenuItem.CheckOnClick = True
        Me.RégionToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RégionToolStripMenuItem.Name = "RégionToolStripMenuItem"
        resources.ApplyResources(Me.RégionToolStripMenuItem, "RégionToolStripMenuItem")
        '
        'AppellationToolStripMenuItem
        '
        Me.AppellationToolStripMenuItem.Checked = True
        Me.AppellationToolStripMenuItem.CheckOnClick = True
        Me.AppellationToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AppellationToolStripMenuItem.Name = "AppellationToolStripMenuItem"
        resources.ApplyResources(Me.AppellationToolStripMenuItem, "AppellationToolStripMenuItem")
        '
        'CouleurToolStripMenuItem
        '
        Me.CouleurToolStripMenuItem.Checked = True
        Me.CouleurToolStripMenuItem.CheckOnClick = True
        Me.CouleurToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CouleurToolStripMenuItem.Name = "CouleurToolStripMenuItem"
        resources.ApplyResources(Me.CouleurToolStripMenuItem, "CouleurToolStripMenuItem")
        '
        'DomaineToolStripMenuItem
        '
        Me.DomaineToolStripMenuItem.Checked = True
        Me.DomaineToolStripMenuItem.CheckOnClick = True
        Me.DomaineToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DomaineToolStripMenuItem.Name = "DomaineToolStripMenuItem"
        resources.ApplyResources(Me.DomaineToolStripMenuItem, "DomaineToolStripMenuItem")
        '
        'PropriétaireToolStripMenuItem
        '
        Me.PropriétaireToolStripMenuItem.Checked = True
        Me.PropriétaireToolStripMenuItem.CheckOnClick = True
        Me.PropriétaireToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PropriétaireToolStripMenuItem.Name = "PropriétaireToolStripMenuItem"
        resources.ApplyResources(Me.PropriétaireToolStripMenuItem, "PropriétaireToolStripMenuItem")
        '
        'ComplémentsToolStripMenuItem
        '
        Me.ComplémentsToolStripMenuItem.CheckOnClick = True
        Me.ComplémentsToolStripMenuItem.Name = "ComplémentsToolStripMenuItem"
        resources.ApplyResources(Me.ComplémentsToolStripMenuItem, "ComplémentsToolStripMenuItem")
        '
        'CuvéeToolStripMenuItem
        '
        Me.CuvéeToolStripMenuItem.Checked = True
        Me.CuvéeToolStripMenuItem.CheckOnClick = True
        Me.CuvéeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CuvéeToolStripMenuItem.Name = "CuvéeToolStripMenuItem"
        resources.ApplyResources(Me.CuvéeToolStripMenuItem, "CuvéeToolStripMenuItem")
        '
        'CépagesToolStripMenuItem
        '
        Me.CépagesToolStripMenuItem.Checked = True
        Me.CépagesToolStripMenuItem.CheckOnClick = True
        Me.CépagesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CépagesToolStripMenuItem.Name = "CépagesToolStripMenuItem"
        resources.ApplyResources(Me.CépagesToolStripMenuItem, "CépagesToolStripMenuItem")
        '
        'MillésimeToolStripMenuItem
        '
        Me.MillésimeToolStripMenuItem.Checked = True
        Me.MillésimeToolStripMenuItem.CheckOnClick = True
        Me.MillésimeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MillésimeToolStripMenuItem.Name = "MillésimeToolStripMenuItem"
        resources.ApplyResources(Me.MillésimeToolStripMenuItem, "MillésimeToolStripMenuItem")
        '
        'ApogéeToolStripMenuItem
        '
        Me.ApogéeToolStripMenuItem.Checked = True
        Me.ApogéeToolStripMenuItem.CheckOnClick = True
        Me.ApogéeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ApogéeToolStripMenuItem.Name = "ApogéeToolStripMenuItem"
        resources.ApplyResources(Me.ApogéeToolStripMenuItem, "ApogéeToolStripMenuItem")
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.CheckOnClick = True
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        resources.ApplyResources(Me.FormatToolStripMenuItem, "FormatToolStripMenuItem")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'RéinitCaveListeContenuToolStripMenuItem
        '
        Me.RéinitCaveListeContenuToolStripMenuItem.Name = "RéinitCaveListeContenuToolStripMenuItem"
        resources.ApplyResources(Me.RéinitCaveListeContenuToolStripMenuItem, "RéinitCaveListeContenuToolStripMenuItem")
        '
        'BT_Maximize
        '
        Me.BT_Maximize.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BT_Maximize.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_Maximize, "BT_Maximize")
        Me.BT_Maximize.Name = "BT_Maximize"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'BT_GestionColonnesListeDegust
        '
        Me.BT_GestionColonnesListeDegust.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BT_GestionColonnesListeDegust.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BT_GestionColonnesListeDegust.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BT_GestionColonnesListeDegust.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateDegust2ToolStripMenuItem, Me.Pays2ToolStripMenuItem, Me.Region2ToolStripMenuItem, Me.Appellation2ToolStripMenuItem, Me.Couleur2ToolStripMenuItem, Me.Domaine2ToolStripMenuItem, Me.Cuvee2ToolStripMenuItem, Me.Cepages2ToolStripMenuItem, Me.Millesime2ToolStripMenuItem, Me.Mets2ToolStripMenuItem, Me.Guests2ToolStripMenuItem, Me.Rating2ToolStripMenuItem, Me.Accord2ToolStripMenuItem, Me.ToolStripSeparator14, Me.RéinitListeDegustToolStripMenuItem})
        resources.ApplyResources(Me.BT_GestionColonnesListeDegust, "BT_GestionColonnesListeDegust")
        Me.BT_GestionColonnesListeDegust.Name = "BT_GestionColonnesListeDegust"
        '
        'DateDegust2ToolStripMenuItem
        '
        Me.DateDegust2ToolStripMenuItem.Checked = True
        Me.DateDegust2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.DateDegust2ToolStripMenuItem, "DateDegust2ToolStripMenuItem")
        Me.DateDegust2ToolStripMenuItem.Name = "DateDegust2ToolStripMenuItem"
        '
        'Pays2ToolStripMenuItem
        '
        Me.Pays2ToolStripMenuItem.CheckOnClick = True
        Me.Pays2ToolStripMenuItem.Name = "Pays2ToolStripMenuItem"
        resources.ApplyResources(Me.Pays2ToolStripMenuItem, "Pays2ToolStripMenuItem")
        '
        'Region2ToolStripMenuItem
        '
        Me.Region2ToolStripMenuItem.Checked = True
        Me.Region2ToolStripMenuItem.CheckOnClick = True
        Me.Region2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Region2ToolStripMenuItem.Name = "Region2ToolStripMenuItem"
        resources.ApplyResources(Me.Region2ToolStripMenuItem, "Region2ToolStripMenuItem")
        '
        'Appellation2ToolStripMenuItem
        '
        Me.Appellation2ToolStripMenuItem.Checked = True
        Me.Appellation2ToolStripMenuItem.CheckOnClick = True
        Me.Appellation2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Appellation2ToolStripMenuItem.Name = "Appellation2ToolStripMenuItem"
        resources.ApplyResources(Me.Appellation2ToolStripMenuItem, "Appellation2ToolStripMenuItem")
        '
        'Couleur2ToolStripMenuItem
        '
        Me.Couleur2ToolStripMenuItem.Checked = True
        Me.Couleur2ToolStripMenuItem.CheckOnClick = True
        Me.Couleur2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Couleur2ToolStripMenuItem.Name = "Couleur2ToolStripMenuItem"
        resources.ApplyResources(Me.Couleur2ToolStripMenuItem, "Couleur2ToolStripMenuItem")
        '
        'Domaine2ToolStripMenuItem
        '
        Me.Domaine2ToolStripMenuItem.Checked = True
        Me.Domaine2ToolStripMenuItem.CheckOnClick = True
        Me.Domaine2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Domaine2ToolStripMenuItem.Name = "Domaine2ToolStripMenuItem"
        resources.ApplyResources(Me.Domaine2ToolStripMenuItem, "Domaine2ToolStripMenuItem")
        '
        'Cuvee2ToolStripMenuItem
        '
        Me.Cuvee2ToolStripMenuItem.Checked = True
        Me.Cuvee2ToolStripMenuItem.CheckOnClick = True
        Me.Cuvee2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Cuvee2ToolStripMenuItem.Name = "Cuvee2ToolStripMenuItem"
        resources.ApplyResources(Me.Cuvee2ToolStripMenuItem, "Cuvee2ToolStripMenuItem")
        '
        'Cepages2ToolStripMenuItem
        '
        Me.Cepages2ToolStripMenuItem.CheckOnClick = True
        Me.Cepages2ToolStripMenuItem.Name = "Cepages2ToolStripMenuItem"
        resources.ApplyResources(Me.Cepages2ToolStripMenuItem, "Cepages2ToolStripMenuItem")
        '
        'Millesime2ToolStripMenuItem
        '
        Me.Millesime2ToolStripMenuItem.Checked = True
        Me.Millesime2ToolStripMenuItem.CheckOnClick = True
        Me.Millesime2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Millesime2ToolStripMenuItem.Name = "Millesime2ToolStripMenuItem"
        resources.ApplyResources(Me.Millesime2ToolStripMenuItem, "Millesime2ToolStripMenuItem")
        '
        'Mets2ToolStripMenuItem
        '
        Me.Mets2ToolStripMenuItem.Checked = True
        Me.Mets2ToolStripMenuItem.CheckOnClick = True
        Me.Mets2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mets2ToolStripMenuItem.Name = "Mets2ToolStripMenuItem"
        resources.ApplyResources(Me.Mets2ToolStripMenuItem, "Mets2ToolStripMenuItem")
        '
        'Guests2ToolStripMenuItem
        '
        Me.Guests2ToolStripMenuItem.Checked = True
        Me.Guests2ToolStripMenuItem.CheckOnClick = True
        Me.Guests2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Guests2ToolStripMenuItem.Name = "Guests2ToolStripMenuItem"
        resources.ApplyResources(Me.Guests2ToolStripMenuItem, "Guests2ToolStripMenuItem")
        '
        'Rating2ToolStripMenuItem
        '
        Me.Rating2ToolStripMenuItem.Checked = True
        Me.Rating2ToolStripMenuItem.CheckOnClick = True
        Me.Rating2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Rating2ToolStripMenuItem.Name = "Rating2ToolStripMenuItem"
        resources.ApplyResources(Me.Rating2ToolStripMenuItem, "Rating2ToolStripMenuItem")
        '
        'Accord2ToolStripMenuItem
        '
        Me.Accord2ToolStripMenuItem.Checked = True
        Me.Accord2ToolStripMenuItem.CheckOnClick = True
        Me.Accord2ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Accord2ToolStripMenuItem.Name = "Accord2ToolStripMenuItem"
        resources.ApplyResources(Me.Accord2ToolStripMenuItem, "Accord2ToolStripMenuItem")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'RéinitListeDegustToolStripMenuItem
        '
        Me.RéinitListeDegustToolStripMenuItem.Name = "RéinitListeDegustToolStripMenuItem"
        resources.ApplyResources(Me.RéinitListeDegustToolStripMenuItem, "RéinitListeDegustToolStripMenuItem")
        '
        'LB_NbBouteilles
        '
        Me.LB_NbBouteilles.Name = "LB_NbBouteilles"
        resources.ApplyResources(Me.LB_NbBouteilles, "LB_NbBouteilles")
        '
        'TXT_NB
        '
        resources.ApplyResources(Me.TXT_NB, "TXT_NB")
        Me.TXT_NB.TextBox.MinimumSize = CType(resources.GetObject("TXT_NB.Size"), System.Drawing.Size)
        Me.TXT_NB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_NB.Name = "TXT_NB"
        Me.TXT_NB.ReadOnly = True
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'LB_ValeurCave
        '
        Me.LB_ValeurCave.Name = "LB_ValeurCave"
        resources.ApplyResources(Me.LB_ValeurCave, "LB_ValeurCave")
        '
        'TXT_Valeur
        '
        Me.TXT_Valeur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TXT_Valeur, "TXT_Valeur")
        Me.TXT_Valeur.TextBox.MinimumSize = CType(resources.GetObject("TXT_Valeur.Size"), System.Drawing.Size)
        Me.TXT_Valeur.Name = "TXT_Valeur"
        Me.TXT_Valeur.ReadOnly = True
        '
        'BT_AjouterVin
        '
        Me.BT_AjouterVin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BT_AjouterVin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_AjouterVin, "BT_AjouterVin")
        Me.BT_AjouterVin.Name = "BT_AjouterVin"
        '
        'LB_ContenuCave
        '
        Me.LB_ContenuCave.BackColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.LB_ContenuCave, "LB_ContenuCave")
        Me.LB_ContenuCave.ForeColor = System.Drawing.Color.White
        Me.LB_ContenuCave.Name = "LB_ContenuCave"
        Me.CHMFile.SetShowHelp(Me.LB_ContenuCave, CType(resources.GetObject("LB_ContenuCave.ShowHelp"), Boolean))
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DG_HistoriqueAchats)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BN_VinsAchat)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LB_DétailAchats)
        Me.CHMFile.SetShowHelp(Me.SplitContainer2.Panel1, CType(resources.GetObject("SplitContainer2.Panel1.ShowHelp"), Boolean))
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.Red
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_Accord)
        Me.SplitContainer2.Panel2.Controls.Add(Me.SR_Accord)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.BN_VinsConsommés)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_DétailDégustations)
        Me.SplitContainer2.Panel2.Controls.Add(Me.SR_Rating)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_DateDégustation)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_QtéConsommée)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TXT_Invités)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TXT_Mets)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_QualitéPrix)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TXT_NotesDégustation)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_Invités)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_NotesDégustation)
        Me.SplitContainer2.Panel2.Controls.Add(Me.LB_Mets)
        Me.SplitContainer2.Panel2.Controls.Add(Me.DTP_DateDégustation)
        Me.SplitContainer2.Panel2.Controls.Add(Me.NUM_QtéConsommée)
        Me.CHMFile.SetShowHelp(Me.SplitContainer2.Panel2, CType(resources.GetObject("SplitContainer2.Panel2.ShowHelp"), Boolean))
        Me.CHMFile.SetShowHelp(Me.SplitContainer2, CType(resources.GetObject("SplitContainer2.ShowHelp"), Boolean))
        '
        'DG_HistoriqueAchats
        '
        Me.DG_HistoriqueAchats.AllowUserToAddRows = False
        Me.DG_HistoriqueAchats.AllowUserToOrderColumns = True
        Me.DG_HistoriqueAchats.AllowUserToResizeRows = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DG_HistoriqueAchats.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.DG_HistoriqueAchats.AutoGenerateColumns = False
        Me.DG_HistoriqueAchats.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DG_HistoriqueAchats.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.DG_HistoriqueAchats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_HistoriqueAchats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NachatDataGridViewTextBoxColumn, Me.NrefDataGridViewTextBoxColumn1, Me.DateAchat, Me.PrixAchat, Me.LieuAchat, Me.QteAchat})
        Me.DG_HistoriqueAchats.DataSource = Me.bs_VinsAchat
        resources.ApplyResources(Me.DG_HistoriqueAchats, "DG_HistoriqueAchats")
        Me.DG_HistoriqueAchats.GridColor = System.Drawing.SystemColors.Control
        Me.CHMFile.SetHelpKeyword(Me.DG_HistoriqueAchats, resources.GetString("DG_HistoriqueAchats.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DG_HistoriqueAchats, CType(resources.GetObject("DG_HistoriqueAchats.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.DG_HistoriqueAchats.MultiSelect = False
        Me.DG_HistoriqueAchats.Name = "DG_HistoriqueAchats"
        Me.DG_HistoriqueAchats.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG_HistoriqueAchats.ShowCellErrors = False
        Me.CHMFile.SetShowHelp(Me.DG_HistoriqueAchats, CType(resources.GetObject("DG_HistoriqueAchats.ShowHelp"), Boolean))
        Me.DG_HistoriqueAchats.VirtualMode = True
        '
        'NachatDataGridViewTextBoxColumn
        '
        Me.NachatDataGridViewTextBoxColumn.DataPropertyName = "N_achat"
        resources.ApplyResources(Me.NachatDataGridViewTextBoxColumn, "NachatDataGridViewTextBoxColumn")
        Me.NachatDataGridViewTextBoxColumn.Name = "NachatDataGridViewTextBoxColumn"
        '
        'NrefDataGridViewTextBoxColumn1
        '
        Me.NrefDataGridViewTextBoxColumn1.DataPropertyName = "N_ref"
        resources.ApplyResources(Me.NrefDataGridViewTextBoxColumn1, "NrefDataGridViewTextBoxColumn1")
        Me.NrefDataGridViewTextBoxColumn1.Name = "NrefDataGridViewTextBoxColumn1"
        '
        'DateAchat
        '
        Me.DateAchat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DateAchat.DataPropertyName = "DateAchat"
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.Format = "d"
        DataGridViewCellStyle31.NullValue = Nothing
        Me.DateAchat.DefaultCellStyle = DataGridViewCellStyle31
        resources.ApplyResources(Me.DateAchat, "DateAchat")
        Me.DateAchat.Name = "DateAchat"
        Me.DateAchat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DateAchat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PrixAchat
        '
        Me.PrixAchat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.PrixAchat.DataPropertyName = "Prix"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.Format = "C2"
        Me.PrixAchat.DefaultCellStyle = DataGridViewCellStyle32
        resources.ApplyResources(Me.PrixAchat, "PrixAchat")
        Me.PrixAchat.Name = "PrixAchat"
        '
        'LieuAchat
        '
        Me.LieuAchat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.LieuAchat.DataPropertyName = "LieuAchat"
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LieuAchat.DefaultCellStyle = DataGridViewCellStyle33
        resources.ApplyResources(Me.LieuAchat, "LieuAchat")
        Me.LieuAchat.Name = "LieuAchat"
        '
        'QteAchat
        '
        Me.QteAchat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.QteAchat.DataPropertyName = "QteAchat"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QteAchat.DefaultCellStyle = DataGridViewCellStyle34
        resources.ApplyResources(Me.QteAchat, "QteAchat")
        Me.QteAchat.Name = "QteAchat"
        '
        'bs_VinsAchat
        '
        Me.bs_VinsAchat.DataMember = "dt_VinsAchat"
        Me.bs_VinsAchat.DataSource = Me.CaveDataSet
        '
        'BN_VinsAchat
        '
        Me.BN_VinsAchat.AddNewItem = Me.BN_VinsAchat_AddNewItem
        resources.ApplyResources(Me.BN_VinsAchat, "BN_VinsAchat")
        Me.BN_VinsAchat.BindingSource = Me.bs_VinsAchat
        Me.BN_VinsAchat.CountItem = Me.ToolStripLabel1
        Me.BN_VinsAchat.CountItemFormat = "/ {0}"
        Me.BN_VinsAchat.DeleteItem = Nothing
        Me.BN_VinsAchat.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CHMFile.SetHelpKeyword(Me.BN_VinsAchat, resources.GetString("BN_VinsAchat.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BN_VinsAchat, CType(resources.GetObject("BN_VinsAchat.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BN_VinsAchat.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BN_VinsAchat_MoveFirstItem, Me.BN_VinsAchat_MovePreviousItem, Me.ToolStripSeparator7, Me.BN_VinsAchat_PositionItem, Me.ToolStripLabel1, Me.ToolStripSeparator8, Me.BN_VinsAchat_MoveNextItem, Me.BN_VinsAchat_MoveLastItem, Me.ToolStripSeparator6, Me.BN_VinsAchat_AddNewItem, Me.BN_VinsAchat_DeleteItem, Me.ToolStripSeparator11, Me.BT_GestionColonnesHistoriqueAchats, Me.ToolStripSeparator18})
        Me.BN_VinsAchat.MoveFirstItem = Me.BN_VinsAchat_MoveFirstItem
        Me.BN_VinsAchat.MoveLastItem = Me.BN_VinsAchat_MoveLastItem
        Me.BN_VinsAchat.MoveNextItem = Me.BN_VinsAchat_MoveNextItem
        Me.BN_VinsAchat.MovePreviousItem = Me.BN_VinsAchat_MovePreviousItem
        Me.BN_VinsAchat.Name = "BN_VinsAchat"
        Me.BN_VinsAchat.PositionItem = Me.BN_VinsAchat_PositionItem
        Me.CHMFile.SetShowHelp(Me.BN_VinsAchat, CType(resources.GetObject("BN_VinsAchat.ShowHelp"), Boolean))
        '
        'BN_VinsAchat_AddNewItem
        '
        Me.BN_VinsAchat_AddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsAchat_AddNewItem, "BN_VinsAchat_AddNewItem")
        Me.BN_VinsAchat_AddNewItem.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.BN_VinsAchat_AddNewItem.Name = "BN_VinsAchat_AddNewItem"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        'BN_VinsAchat_MoveFirstItem
        '
        Me.BN_VinsAchat_MoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsAchat_MoveFirstItem, "BN_VinsAchat_MoveFirstItem")
        Me.BN_VinsAchat_MoveFirstItem.Name = "BN_VinsAchat_MoveFirstItem"
        '
        'BN_VinsAchat_MovePreviousItem
        '
        Me.BN_VinsAchat_MovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsAchat_MovePreviousItem, "BN_VinsAchat_MovePreviousItem")
        Me.BN_VinsAchat_MovePreviousItem.Name = "BN_VinsAchat_MovePreviousItem"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'BN_VinsAchat_PositionItem
        '
        resources.ApplyResources(Me.BN_VinsAchat_PositionItem, "BN_VinsAchat_PositionItem")
        Me.BN_VinsAchat_PositionItem.Name = "BN_VinsAchat_PositionItem"
        Me.BN_VinsAchat_PositionItem.ReadOnly = True
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'BN_VinsAchat_MoveNextItem
        '
        Me.BN_VinsAchat_MoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsAchat_MoveNextItem, "BN_VinsAchat_MoveNextItem")
        Me.BN_VinsAchat_MoveNextItem.Name = "BN_VinsAchat_MoveNextItem"
        '
        'BN_VinsAchat_MoveLastItem
        '
        Me.BN_VinsAchat_MoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsAchat_MoveLastItem, "BN_VinsAchat_MoveLastItem")
        Me.BN_VinsAchat_MoveLastItem.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.BN_VinsAchat_MoveLastItem.Name = "BN_VinsAchat_MoveLastItem"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'BN_VinsAchat_DeleteItem
        '
        Me.BN_VinsAchat_DeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsAchat_DeleteItem, "BN_VinsAchat_DeleteItem")
        Me.BN_VinsAchat_DeleteItem.Name = "BN_VinsAchat_DeleteItem"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'BT_GestionColonnesHistoriqueAchats
        '
        Me.BT_GestionColonnesHistoriqueAchats.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.BT_GestionColonnesHistoriqueAchats.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BT_GestionColonnesHistoriqueAchats.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BT_GestionColonnesHistoriqueAchats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateAchatToolStripMenuItem, Me.PrixAchatToolStripMenuItem, Me.LieuAchatToolStripMenuItem, Me.QteAchatToolStripMenuItem, Me.ToolStripSeparator4, Me.RéinitHistoriqueAchatsToolStripMenuItem})
        resources.ApplyResources(Me.BT_GestionColonnesHistoriqueAchats, "BT_GestionColonnesHistoriqueAchats")
        Me.BT_GestionColonnesHistoriqueAchats.Name = "BT_GestionColonnesHistoriqueAchats"
        '
        'DateAchatToolStripMenuItem
        '
        Me.DateAchatToolStripMenuItem.Checked = True
        Me.DateAchatToolStripMenuItem.CheckOnClick = True
        Me.DateAchatToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.DateAchatToolStripMenuItem, "DateAchatToolStripMenuItem")
        Me.DateAchatToolStripMenuItem.Name = "DateAchatToolStripMenuItem"
        '
        'PrixAchatToolStripMenuItem
        '
        Me.PrixAchatToolStripMenuItem.Checked = True
        Me.PrixAchatToolStripMenuItem.CheckOnClick = True
        Me.PrixAchatToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PrixAchatToolStripMenuItem.Name = "PrixAchatToolStripMenuItem"
        resources.ApplyResources(Me.PrixAchatToolStripMenuItem, "PrixAchatToolStripMenuItem")
        '
        'LieuAchatToolStripMenuItem
        '
        Me.LieuAchatToolStripMenuItem.Checked = True
        Me.LieuAchatToolStripMenuItem.CheckOnClick = True
        Me.LieuAchatToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LieuAchatToolStripMenuItem.Name = "LieuAchatToolStripMenuItem"
        resources.ApplyResources(Me.LieuAchatToolStripMenuItem, "LieuAchatToolStripMenuItem")
        '
        'QteAchatToolStripMenuItem
        '
        Me.QteAchatToolStripMenuItem.Checked = True
        Me.QteAchatToolStripMenuItem.CheckOnClick = True
        Me.QteAchatToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QteAchatToolStripMenuItem.Name = "QteAchatToolStripMenuItem"
        resources.ApplyResources(Me.QteAchatToolStripMenuItem, "QteAchatToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'RéinitHistoriqueAchatsToolStripMenuItem
        '
        Me.RéinitHistoriqueAchatsToolStripMenuItem.Name = "RéinitHistoriqueAchatsToolStripMenuItem"
        resources.ApplyResources(Me.RéinitHistoriqueAchatsToolStripMenuItem, "RéinitHistoriqueAchatsToolStripMenuItem")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'LB_DétailAchats
        '
        Me.LB_DétailAchats.BackColor = System.Drawing.Color.Purple
        resources.ApplyResources(Me.LB_DétailAchats, "LB_DétailAchats")
        Me.LB_DétailAchats.ForeColor = System.Drawing.Color.White
        Me.LB_DétailAchats.Name = "LB_DétailAchats"
        Me.CHMFile.SetShowHelp(Me.LB_DétailAchats, CType(resources.GetObject("LB_DétailAchats.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_DétailAchats, resources.GetString("LB_DétailAchats.ToolTip"))
        '
        'LB_Accord
        '
        resources.ApplyResources(Me.LB_Accord, "LB_Accord")
        Me.LB_Accord.ForeColor = System.Drawing.Color.Yellow
        Me.LB_Accord.Name = "LB_Accord"
        Me.CHMFile.SetShowHelp(Me.LB_Accord, CType(resources.GetObject("LB_Accord.ShowHelp"), Boolean))
        '
        'SR_Accord
        '
        resources.ApplyResources(Me.SR_Accord, "SR_Accord")
        Me.SR_Accord.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bs_VinsConsom, "Accord", True))
        Me.SR_Accord.DisplayOnly = False
        Me.SR_Accord.Name = "SR_Accord"
        Me.CHMFile.SetShowHelp(Me.SR_Accord, CType(resources.GetObject("SR_Accord.ShowHelp"), Boolean))
        Me.SR_Accord.StarCount = 5
        Me.SR_Accord.StarGold = Nothing
        Me.SR_Accord.StarGray = Nothing
        Me.SR_Accord.StarHeight = 20
        Me.SR_Accord.StarWidth = 20
        Me.InfoBulle.SetToolTip(Me.SR_Accord, resources.GetString("SR_Accord.ToolTip"))
        Me.SR_Accord.Value = 0
        '
        'bs_VinsConsom
        '
        Me.bs_VinsConsom.DataMember = "dt_VinsConsom"
        Me.bs_VinsConsom.DataSource = Me.CaveDataSet
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Name = "Label4"
        Me.CHMFile.SetShowHelp(Me.Label4, CType(resources.GetObject("Label4.ShowHelp"), Boolean))
        '
        'BN_VinsConsommés
        '
        Me.BN_VinsConsommés.AddNewItem = Nothing
        resources.ApplyResources(Me.BN_VinsConsommés, "BN_VinsConsommés")
        Me.BN_VinsConsommés.BindingSource = Me.bs_VinsConsom
        Me.BN_VinsConsommés.CountItem = Me.BN_VinsConsommés_CountItem
        Me.BN_VinsConsommés.CountItemFormat = "/ {0}"
        Me.BN_VinsConsommés.DeleteItem = Nothing
        Me.BN_VinsConsommés.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CHMFile.SetHelpKeyword(Me.BN_VinsConsommés, resources.GetString("BN_VinsConsommés.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BN_VinsConsommés, CType(resources.GetObject("BN_VinsConsommés.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BN_VinsConsommés.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BN_VinsConsommés_MoveFirstItem, Me.BN_VinsConsommés_MovePreviousItem, Me.BindingNavigatorSeparator1, Me.BN_VinsConsommés_PositionItem, Me.BN_VinsConsommés_CountItem, Me.BindingNavigatorSeparator, Me.BN_VinsConsommés_MoveNextItem, Me.BN_VinsConsommés_MoveLastItem, Me.BindingNavigatorSeparator2, Me.BN_VinsConsommés_AddNewItem, Me.BN_VinsConsommés_DeleteItem, Me.ToolStripSeparator5, Me.BN_VinsConsommés_Enregistrer, Me.BN_VinsConsommés_Annuler, Me.BN_VinsConsommés_ModifEnCours})
        Me.BN_VinsConsommés.MoveFirstItem = Me.BN_VinsConsommés_MoveFirstItem
        Me.BN_VinsConsommés.MoveLastItem = Me.BN_VinsConsommés_MoveLastItem
        Me.BN_VinsConsommés.MoveNextItem = Me.BN_VinsConsommés_MoveNextItem
        Me.BN_VinsConsommés.MovePreviousItem = Me.BN_VinsConsommés_MovePreviousItem
        Me.BN_VinsConsommés.Name = "BN_VinsConsommés"
        Me.BN_VinsConsommés.PositionItem = Me.BN_VinsConsommés_PositionItem
        Me.CHMFile.SetShowHelp(Me.BN_VinsConsommés, CType(resources.GetObject("BN_VinsConsommés.ShowHelp"), Boolean))
        '
        'BN_VinsConsommés_CountItem
        '
        Me.BN_VinsConsommés_CountItem.Name = "BN_VinsConsommés_CountItem"
        resources.ApplyResources(Me.BN_VinsConsommés_CountItem, "BN_VinsConsommés_CountItem")
        '
        'BN_VinsConsommés_MoveFirstItem
        '
        Me.BN_VinsConsommés_MoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsConsommés_MoveFirstItem, "BN_VinsConsommés_MoveFirstItem")
        Me.BN_VinsConsommés_MoveFirstItem.Name = "BN_VinsConsommés_MoveFirstItem"
        '
        'BN_VinsConsommés_MovePreviousItem
        '
        Me.BN_VinsConsommés_MovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsConsommés_MovePreviousItem, "BN_VinsConsommés_MovePreviousItem")
        Me.BN_VinsConsommés_MovePreviousItem.Name = "BN_VinsConsommés_MovePreviousItem"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        resources.ApplyResources(Me.BindingNavigatorSeparator1, "BindingNavigatorSeparator1")
        '
        'BN_VinsConsommés_PositionItem
        '
        resources.ApplyResources(Me.BN_VinsConsommés_PositionItem, "BN_VinsConsommés_PositionItem")
        Me.BN_VinsConsommés_PositionItem.Name = "BN_VinsConsommés_PositionItem"
        Me.BN_VinsConsommés_PositionItem.ReadOnly = True
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        resources.ApplyResources(Me.BindingNavigatorSeparator, "BindingNavigatorSeparator")
        '
        'BN_VinsConsommés_MoveNextItem
        '
        Me.BN_VinsConsommés_MoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsConsommés_MoveNextItem, "BN_VinsConsommés_MoveNextItem")
        Me.BN_VinsConsommés_MoveNextItem.Name = "BN_VinsConsommés_MoveNextItem"
        '
        'BN_VinsConsommés_MoveLastItem
        '
        Me.BN_VinsConsommés_MoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsConsommés_MoveLastItem, "BN_VinsConsommés_MoveLastItem")
        Me.BN_VinsConsommés_MoveLastItem.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.BN_VinsConsommés_MoveLastItem.Name = "BN_VinsConsommés_MoveLastItem"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        resources.ApplyResources(Me.BindingNavigatorSeparator2, "BindingNavigatorSeparator2")
        '
        'BN_VinsConsommés_AddNewItem
        '
        Me.BN_VinsConsommés_AddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsConsommés_AddNewItem, "BN_VinsConsommés_AddNewItem")
        Me.BN_VinsConsommés_AddNewItem.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.BN_VinsConsommés_AddNewItem.Name = "BN_VinsConsommés_AddNewItem"
        '
        'BN_VinsConsommés_DeleteItem
        '
        Me.BN_VinsConsommés_DeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsConsommés_DeleteItem, "BN_VinsConsommés_DeleteItem")
        Me.BN_VinsConsommés_DeleteItem.Name = "BN_VinsConsommés_DeleteItem"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'BN_VinsConsommés_Enregistrer
        '
        Me.BN_VinsConsommés_Enregistrer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsConsommés_Enregistrer, "BN_VinsConsommés_Enregistrer")
        Me.BN_VinsConsommés_Enregistrer.Name = "BN_VinsConsommés_Enregistrer"
        '
        'BN_VinsConsommés_Annuler
        '
        Me.BN_VinsConsommés_Annuler.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BN_VinsConsommés_Annuler, "BN_VinsConsommés_Annuler")
        Me.BN_VinsConsommés_Annuler.Name = "BN_VinsConsommés_Annuler"
        '
        'BN_VinsConsommés_ModifEnCours
        '
        Me.BN_VinsConsommés_ModifEnCours.Name = "BN_VinsConsommés_ModifEnCours"
        resources.ApplyResources(Me.BN_VinsConsommés_ModifEnCours, "BN_VinsConsommés_ModifEnCours")
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Name = "Label2"
        Me.CHMFile.SetShowHelp(Me.Label2, CType(resources.GetObject("Label2.ShowHelp"), Boolean))
        '
        'LB_DétailDégustations
        '
        Me.LB_DétailDégustations.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        resources.ApplyResources(Me.LB_DétailDégustations, "LB_DétailDégustations")
        Me.LB_DétailDégustations.ForeColor = System.Drawing.Color.White
        Me.LB_DétailDégustations.Name = "LB_DétailDégustations"
        Me.CHMFile.SetShowHelp(Me.LB_DétailDégustations, CType(resources.GetObject("LB_DétailDégustations.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.LB_DétailDégustations, resources.GetString("LB_DétailDégustations.ToolTip"))
        '
        'SR_Rating
        '
        resources.ApplyResources(Me.SR_Rating, "SR_Rating")
        Me.SR_Rating.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bs_VinsConsom, "Rating", True))
        Me.SR_Rating.DisplayOnly = False
        Me.SR_Rating.Name = "SR_Rating"
        Me.CHMFile.SetShowHelp(Me.SR_Rating, CType(resources.GetObject("SR_Rating.ShowHelp"), Boolean))
        Me.SR_Rating.StarCount = 5
        Me.SR_Rating.StarGold = Nothing
        Me.SR_Rating.StarGray = Nothing
        Me.SR_Rating.StarHeight = 20
        Me.SR_Rating.StarWidth = 20
        Me.InfoBulle.SetToolTip(Me.SR_Rating, resources.GetString("SR_Rating.ToolTip"))
        Me.SR_Rating.Value = 0
        '
        'LB_DateDégustation
        '
        resources.ApplyResources(Me.LB_DateDégustation, "LB_DateDégustation")
        Me.LB_DateDégustation.ForeColor = System.Drawing.Color.Yellow
        Me.LB_DateDégustation.Name = "LB_DateDégustation"
        Me.CHMFile.SetShowHelp(Me.LB_DateDégustation, CType(resources.GetObject("LB_DateDégustation.ShowHelp"), Boolean))
        '
        'LB_QtéConsommée
        '
        resources.ApplyResources(Me.LB_QtéConsommée, "LB_QtéConsommée")
        Me.LB_QtéConsommée.ForeColor = System.Drawing.Color.Yellow
        Me.LB_QtéConsommée.Name = "LB_QtéConsommée"
        Me.CHMFile.SetShowHelp(Me.LB_QtéConsommée, CType(resources.GetObject("LB_QtéConsommée.ShowHelp"), Boolean))
        '
        'TXT_Invités
        '
        Me.TXT_Invités.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_VinsConsom, "Guests", True))
        resources.ApplyResources(Me.TXT_Invités, "TXT_Invités")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Invités, resources.GetString("TXT_Invités.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Invités, CType(resources.GetObject("TXT_Invités.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Invités.Name = "TXT_Invités"
        Me.CHMFile.SetShowHelp(Me.TXT_Invités, CType(resources.GetObject("TXT_Invités.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Invités, resources.GetString("TXT_Invités.ToolTip"))
        '
        'TXT_Mets
        '
        Me.TXT_Mets.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_VinsConsom, "Mets", True))
        resources.ApplyResources(Me.TXT_Mets, "TXT_Mets")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Mets, resources.GetString("TXT_Mets.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Mets, CType(resources.GetObject("TXT_Mets.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Mets.Name = "TXT_Mets"
        Me.CHMFile.SetShowHelp(Me.TXT_Mets, CType(resources.GetObject("TXT_Mets.ShowHelp"), Boolean))
        '
        'LB_QualitéPrix
        '
        resources.ApplyResources(Me.LB_QualitéPrix, "LB_QualitéPrix")
        Me.LB_QualitéPrix.ForeColor = System.Drawing.Color.Yellow
        Me.LB_QualitéPrix.Name = "LB_QualitéPrix"
        Me.CHMFile.SetShowHelp(Me.LB_QualitéPrix, CType(resources.GetObject("LB_QualitéPrix.ShowHelp"), Boolean))
        '
        'TXT_NotesDégustation
        '
        resources.ApplyResources(Me.TXT_NotesDégustation, "TXT_NotesDégustation")
        Me.TXT_NotesDégustation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bs_VinsConsom, "NotesDegust", True))
        Me.CHMFile.SetHelpKeyword(Me.TXT_NotesDégustation, resources.GetString("TXT_NotesDégustation.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_NotesDégustation, CType(resources.GetObject("TXT_NotesDégustation.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_NotesDégustation.Name = "TXT_NotesDégustation"
        Me.CHMFile.SetShowHelp(Me.TXT_NotesDégustation, CType(resources.GetObject("TXT_NotesDégustation.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_NotesDégustation, resources.GetString("TXT_NotesDégustation.ToolTip"))
        '
        'LB_Invités
        '
        resources.ApplyResources(Me.LB_Invités, "LB_Invités")
        Me.LB_Invités.ForeColor = System.Drawing.Color.Yellow
        Me.LB_Invités.Name = "LB_Invités"
        Me.CHMFile.SetShowHelp(Me.LB_Invités, CType(resources.GetObject("LB_Invités.ShowHelp"), Boolean))
        '
        'LB_NotesDégustation
        '
        resources.ApplyResources(Me.LB_NotesDégustation, "LB_NotesDégustation")
        Me.LB_NotesDégustation.ForeColor = System.Drawing.Color.Yellow
        Me.LB_NotesDégustation.Name = "LB_NotesDégustation"
        Me.CHMFile.SetShowHelp(Me.LB_NotesDégustation, CType(resources.GetObject("LB_NotesDégustation.ShowHelp"), Boolean))
        '
        'LB_Mets
        '
        resources.ApplyResources(Me.LB_Mets, "LB_Mets")
        Me.LB_Mets.ForeColor = System.Drawing.Color.Yellow
        Me.LB_Mets.Name = "LB_Mets"
        Me.CHMFile.SetShowHelp(Me.LB_Mets, CType(resources.GetObject("LB_Mets.ShowHelp"), Boolean))
        '
        'DTP_DateDégustation
        '
        Me.DTP_DateDégustation.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bs_VinsConsom, "DateDegust", True))
        resources.ApplyResources(Me.DTP_DateDégustation, "DTP_DateDégustation")
        Me.DTP_DateDégustation.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CHMFile.SetHelpKeyword(Me.DTP_DateDégustation, resources.GetString("DTP_DateDégustation.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DTP_DateDégustation, CType(resources.GetObject("DTP_DateDégustation.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.DTP_DateDégustation.Name = "DTP_DateDégustation"
        Me.CHMFile.SetShowHelp(Me.DTP_DateDégustation, CType(resources.GetObject("DTP_DateDégustation.ShowHelp"), Boolean))
        '
        'NUM_QtéConsommée
        '
        Me.NUM_QtéConsommée.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bs_VinsConsom, "QteConsom", True))
        resources.ApplyResources(Me.NUM_QtéConsommée, "NUM_QtéConsommée")
        Me.CHMFile.SetHelpKeyword(Me.NUM_QtéConsommée, resources.GetString("NUM_QtéConsommée.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.NUM_QtéConsommée, CType(resources.GetObject("NUM_QtéConsommée.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.NUM_QtéConsommée.Name = "NUM_QtéConsommée"
        Me.CHMFile.SetShowHelp(Me.NUM_QtéConsommée, CType(resources.GetObject("NUM_QtéConsommée.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.NUM_QtéConsommée, resources.GetString("NUM_QtéConsommée.ToolTip"))
        '
        'bs_ListeInvites
        '
        Me.bs_ListeInvites.DataMember = "dt_ListeInvites"
        Me.bs_ListeInvites.DataSource = Me.CaveDataSet
        '
        'bs_ListeMets
        '
        Me.bs_ListeMets.DataMember = "dt_ListeMets"
        Me.bs_ListeMets.DataSource = Me.CaveDataSet
        '
        'GB_CritèresCaveListeContenu
        '
        resources.ApplyResources(Me.GB_CritèresCaveListeContenu, "GB_CritèresCaveListeContenu")
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.LB_FiltreActif)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.LB_Couleur)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.TXT_Apogée)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.LB_Appelation)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.CB_Appellation)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.LB_Apogée)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.CHK_RuptureDeStock)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.CB_ApogéeOpérateur)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.CB_Couleur)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.CB_MillésimeOpérateur)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.TXT_Millésime)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.CB_AppellationOperateur)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.LB_Millésime)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.CB_Région)
        Me.GB_CritèresCaveListeContenu.Controls.Add(Me.LB_Région)
        Me.GB_CritèresCaveListeContenu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CHMFile.SetHelpKeyword(Me.GB_CritèresCaveListeContenu, resources.GetString("GB_CritèresCaveListeContenu.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.GB_CritèresCaveListeContenu, CType(resources.GetObject("GB_CritèresCaveListeContenu.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.GB_CritèresCaveListeContenu.Name = "GB_CritèresCaveListeContenu"
        Me.CHMFile.SetShowHelp(Me.GB_CritèresCaveListeContenu, CType(resources.GetObject("GB_CritèresCaveListeContenu.ShowHelp"), Boolean))
        Me.GB_CritèresCaveListeContenu.TabStop = False
        Me.InfoBulle.SetToolTip(Me.GB_CritèresCaveListeContenu, resources.GetString("GB_CritèresCaveListeContenu.ToolTip"))
        '
        'LB_FiltreActif
        '
        Me.LB_FiltreActif.BackColor = System.Drawing.Color.OrangeRed
        Me.LB_FiltreActif.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.LB_FiltreActif, "LB_FiltreActif")
        Me.LB_FiltreActif.ForeColor = System.Drawing.Color.White
        Me.LB_FiltreActif.Name = "LB_FiltreActif"
        Me.CHMFile.SetShowHelp(Me.LB_FiltreActif, CType(resources.GetObject("LB_FiltreActif.ShowHelp"), Boolean))
        '
        'LB_Couleur
        '
        resources.ApplyResources(Me.LB_Couleur, "LB_Couleur")
        Me.LB_Couleur.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Couleur.Name = "LB_Couleur"
        Me.CHMFile.SetShowHelp(Me.LB_Couleur, CType(resources.GetObject("LB_Couleur.ShowHelp"), Boolean))
        '
        'TXT_Apogée
        '
        resources.ApplyResources(Me.TXT_Apogée, "TXT_Apogée")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Apogée, resources.GetString("TXT_Apogée.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Apogée, CType(resources.GetObject("TXT_Apogée.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Apogée.Name = "TXT_Apogée"
        Me.CHMFile.SetShowHelp(Me.TXT_Apogée, CType(resources.GetObject("TXT_Apogée.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Apogée, resources.GetString("TXT_Apogée.ToolTip"))
        '
        'LB_Appelation
        '
        resources.ApplyResources(Me.LB_Appelation, "LB_Appelation")
        Me.LB_Appelation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Appelation.Name = "LB_Appelation"
        Me.CHMFile.SetShowHelp(Me.LB_Appelation, CType(resources.GetObject("LB_Appelation.ShowHelp"), Boolean))
        '
        'CB_Appellation
        '
        Me.CB_Appellation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Appellation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Appellation.DataSource = Me.bs_Appellations
        Me.CB_Appellation.DisplayMember = "Appellation"
        resources.ApplyResources(Me.CB_Appellation, "CB_Appellation")
        Me.CB_Appellation.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Appellation, resources.GetString("CB_Appellation.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Appellation, CType(resources.GetObject("CB_Appellation.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Appellation.Name = "CB_Appellation"
        Me.CHMFile.SetShowHelp(Me.CB_Appellation, CType(resources.GetObject("CB_Appellation.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_Appellation, resources.GetString("CB_Appellation.ToolTip"))
        Me.CB_Appellation.ValueMember = "Appellation"
        '
        'bs_Appellations
        '
        Me.bs_Appellations.DataMember = "dt_Appellations"
        Me.bs_Appellations.DataSource = Me.CaveDataSet
        '
        'LB_Apogée
        '
        resources.ApplyResources(Me.LB_Apogée, "LB_Apogée")
        Me.LB_Apogée.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Apogée.Name = "LB_Apogée"
        Me.CHMFile.SetShowHelp(Me.LB_Apogée, CType(resources.GetObject("LB_Apogée.ShowHelp"), Boolean))
        '
        'CHK_RuptureDeStock
        '
        resources.ApplyResources(Me.CHK_RuptureDeStock, "CHK_RuptureDeStock")
        Me.CHK_RuptureDeStock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CHMFile.SetHelpKeyword(Me.CHK_RuptureDeStock, resources.GetString("CHK_RuptureDeStock.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CHK_RuptureDeStock, CType(resources.GetObject("CHK_RuptureDeStock.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHK_RuptureDeStock.Name = "CHK_RuptureDeStock"
        Me.CHMFile.SetShowHelp(Me.CHK_RuptureDeStock, CType(resources.GetObject("CHK_RuptureDeStock.ShowHelp"), Boolean))
        Me.CHK_RuptureDeStock.UseVisualStyleBackColor = True
        '
        'CB_ApogéeOpérateur
        '
        Me.CB_ApogéeOpérateur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_ApogéeOpérateur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_ApogéeOpérateur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_ApogéeOpérateur.DropDownWidth = 50
        resources.ApplyResources(Me.CB_ApogéeOpérateur, "CB_ApogéeOpérateur")
        Me.CB_ApogéeOpérateur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_ApogéeOpérateur, resources.GetString("CB_ApogéeOpérateur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_ApogéeOpérateur, CType(resources.GetObject("CB_ApogéeOpérateur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_ApogéeOpérateur.Items.AddRange(New Object() {resources.GetString("CB_ApogéeOpérateur.Items"), resources.GetString("CB_ApogéeOpérateur.Items1"), resources.GetString("CB_ApogéeOpérateur.Items2")})
        Me.CB_ApogéeOpérateur.Name = "CB_ApogéeOpérateur"
        Me.CHMFile.SetShowHelp(Me.CB_ApogéeOpérateur, CType(resources.GetObject("CB_ApogéeOpérateur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_ApogéeOpérateur, resources.GetString("CB_ApogéeOpérateur.ToolTip"))
        '
        'CB_Couleur
        '
        Me.CB_Couleur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Couleur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Couleur.DataSource = Me.bs_Couleurs
        Me.CB_Couleur.DisplayMember = "Couleur"
        Me.CB_Couleur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CB_Couleur, "CB_Couleur")
        Me.CB_Couleur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Couleur, resources.GetString("CB_Couleur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Couleur, CType(resources.GetObject("CB_Couleur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Couleur.Name = "CB_Couleur"
        Me.CHMFile.SetShowHelp(Me.CB_Couleur, CType(resources.GetObject("CB_Couleur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_Couleur, resources.GetString("CB_Couleur.ToolTip"))
        Me.CB_Couleur.ValueMember = "Couleur"
        '
        'bs_Couleurs
        '
        Me.bs_Couleurs.DataMember = "dt_Couleurs"
        Me.bs_Couleurs.DataSource = Me.CaveDataSet
        '
        'CB_MillésimeOpérateur
        '
        Me.CB_MillésimeOpérateur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_MillésimeOpérateur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_MillésimeOpérateur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_MillésimeOpérateur.DropDownWidth = 50
        resources.ApplyResources(Me.CB_MillésimeOpérateur, "CB_MillésimeOpérateur")
        Me.CB_MillésimeOpérateur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_MillésimeOpérateur, resources.GetString("CB_MillésimeOpérateur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_MillésimeOpérateur, CType(resources.GetObject("CB_MillésimeOpérateur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_MillésimeOpérateur.Items.AddRange(New Object() {resources.GetString("CB_MillésimeOpérateur.Items"), resources.GetString("CB_MillésimeOpérateur.Items1"), resources.GetString("CB_MillésimeOpérateur.Items2")})
        Me.CB_MillésimeOpérateur.Name = "CB_MillésimeOpérateur"
        Me.CHMFile.SetShowHelp(Me.CB_MillésimeOpérateur, CType(resources.GetObject("CB_MillésimeOpérateur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_MillésimeOpérateur, resources.GetString("CB_MillésimeOpérateur.ToolTip"))
        '
        'TXT_Millésime
        '
        resources.ApplyResources(Me.TXT_Millésime, "TXT_Millésime")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Millésime, resources.GetString("TXT_Millésime.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Millésime, CType(resources.GetObject("TXT_Millésime.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Millésime.Name = "TXT_Millésime"
        Me.CHMFile.SetShowHelp(Me.TXT_Millésime, CType(resources.GetObject("TXT_Millésime.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.TXT_Millésime, resources.GetString("TXT_Millésime.ToolTip"))
        '
        'CB_AppellationOperateur
        '
        Me.CB_AppellationOperateur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_AppellationOperateur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_AppellationOperateur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_AppellationOperateur.DropDownWidth = 50
        resources.ApplyResources(Me.CB_AppellationOperateur, "CB_AppellationOperateur")
        Me.CB_AppellationOperateur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_AppellationOperateur, resources.GetString("CB_AppellationOperateur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_AppellationOperateur, CType(resources.GetObject("CB_AppellationOperateur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_AppellationOperateur.Items.AddRange(New Object() {resources.GetString("CB_AppellationOperateur.Items"), resources.GetString("CB_AppellationOperateur.Items1")})
        Me.CB_AppellationOperateur.Name = "CB_AppellationOperateur"
        Me.CHMFile.SetShowHelp(Me.CB_AppellationOperateur, CType(resources.GetObject("CB_AppellationOperateur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_AppellationOperateur, resources.GetString("CB_AppellationOperateur.ToolTip"))
        '
        'LB_Millésime
        '
        resources.ApplyResources(Me.LB_Millésime, "LB_Millésime")
        Me.LB_Millésime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Millésime.Name = "LB_Millésime"
        Me.CHMFile.SetShowHelp(Me.LB_Millésime, CType(resources.GetObject("LB_Millésime.ShowHelp"), Boolean))
        '
        'CB_Région
        '
        Me.CB_Région.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Région.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Région.DataSource = Me.bs_Regions
        Me.CB_Région.DisplayMember = "Region"
        Me.CB_Région.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CB_Région, "CB_Région")
        Me.CB_Région.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Région, resources.GetString("CB_Région.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Région, CType(resources.GetObject("CB_Région.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Région.Name = "CB_Région"
        Me.CHMFile.SetShowHelp(Me.CB_Région, CType(resources.GetObject("CB_Région.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_Région, resources.GetString("CB_Région.ToolTip"))
        Me.CB_Région.ValueMember = "Region"
        '
        'bs_Regions
        '
        Me.bs_Regions.DataMember = "dt_Regions"
        Me.bs_Regions.DataSource = Me.CaveDataSet
        '
        'LB_Région
        '
        resources.ApplyResources(Me.LB_Région, "LB_Région")
        Me.LB_Région.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Région.Name = "LB_Région"
        Me.CHMFile.SetShowHelp(Me.LB_Région, CType(resources.GetObject("LB_Région.ShowHelp"), Boolean))
        '
        'GB_CritèresListeDegust
        '
        resources.ApplyResources(Me.GB_CritèresListeDegust, "GB_CritèresListeDegust")
        Me.GB_CritèresListeDegust.Controls.Add(Me.NUM_Rating)
        Me.GB_CritèresListeDegust.Controls.Add(Me.CB_RatingOpérateur)
        Me.GB_CritèresListeDegust.Controls.Add(Me.Label6)
        Me.GB_CritèresListeDegust.Controls.Add(Me.NUM_Accord)
        Me.GB_CritèresListeDegust.Controls.Add(Me.CB_AccordOpérateur)
        Me.GB_CritèresListeDegust.Controls.Add(Me.Label1)
        Me.GB_CritèresListeDegust.Controls.Add(Me.CB_Invités)
        Me.GB_CritèresListeDegust.Controls.Add(Me.Label3)
        Me.GB_CritèresListeDegust.Controls.Add(Me.CB_Mets)
        Me.GB_CritèresListeDegust.Controls.Add(Me.CB_InvitéOpérateur)
        Me.GB_CritèresListeDegust.Controls.Add(Me.CB_MetsOpérateur)
        Me.GB_CritèresListeDegust.Controls.Add(Me.Label5)
        Me.GB_CritèresListeDegust.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CHMFile.SetHelpKeyword(Me.GB_CritèresListeDegust, resources.GetString("GB_CritèresListeDegust.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.GB_CritèresListeDegust, CType(resources.GetObject("GB_CritèresListeDegust.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.GB_CritèresListeDegust.Name = "GB_CritèresListeDegust"
        Me.CHMFile.SetShowHelp(Me.GB_CritèresListeDegust, CType(resources.GetObject("GB_CritèresListeDegust.ShowHelp"), Boolean))
        Me.GB_CritèresListeDegust.TabStop = False
        Me.InfoBulle.SetToolTip(Me.GB_CritèresListeDegust, resources.GetString("GB_CritèresListeDegust.ToolTip"))
        '
        'NUM_Rating
        '
        resources.ApplyResources(Me.NUM_Rating, "NUM_Rating")
        Me.NUM_Rating.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NUM_Rating.Name = "NUM_Rating"
        Me.CHMFile.SetShowHelp(Me.NUM_Rating, CType(resources.GetObject("NUM_Rating.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.NUM_Rating, resources.GetString("NUM_Rating.ToolTip"))
        '
        'CB_RatingOpérateur
        '
        Me.CB_RatingOpérateur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_RatingOpérateur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_RatingOpérateur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_RatingOpérateur.DropDownWidth = 50
        resources.ApplyResources(Me.CB_RatingOpérateur, "CB_RatingOpérateur")
        Me.CB_RatingOpérateur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_RatingOpérateur, resources.GetString("CB_RatingOpérateur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_RatingOpérateur, CType(resources.GetObject("CB_RatingOpérateur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_RatingOpérateur.Items.AddRange(New Object() {resources.GetString("CB_RatingOpérateur.Items"), resources.GetString("CB_RatingOpérateur.Items1"), resources.GetString("CB_RatingOpérateur.Items2"), resources.GetString("CB_RatingOpérateur.Items3"), resources.GetString("CB_RatingOpérateur.Items4"), resources.GetString("CB_RatingOpérateur.Items5")})
        Me.CB_RatingOpérateur.Name = "CB_RatingOpérateur"
        Me.CHMFile.SetShowHelp(Me.CB_RatingOpérateur, CType(resources.GetObject("CB_RatingOpérateur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_RatingOpérateur, resources.GetString("CB_RatingOpérateur.ToolTip"))
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Name = "Label6"
        Me.CHMFile.SetShowHelp(Me.Label6, CType(resources.GetObject("Label6.ShowHelp"), Boolean))
        '
        'NUM_Accord
        '
        resources.ApplyResources(Me.NUM_Accord, "NUM_Accord")
        Me.NUM_Accord.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NUM_Accord.Name = "NUM_Accord"
        Me.CHMFile.SetShowHelp(Me.NUM_Accord, CType(resources.GetObject("NUM_Accord.ShowHelp"), Boolean))
        '
        'CB_AccordOpérateur
        '
        Me.CB_AccordOpérateur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_AccordOpérateur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_AccordOpérateur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_AccordOpérateur.DropDownWidth = 50
        resources.ApplyResources(Me.CB_AccordOpérateur, "CB_AccordOpérateur")
        Me.CB_AccordOpérateur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_AccordOpérateur, resources.GetString("CB_AccordOpérateur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_AccordOpérateur, CType(resources.GetObject("CB_AccordOpérateur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_AccordOpérateur.Items.AddRange(New Object() {resources.GetString("CB_AccordOpérateur.Items"), resources.GetString("CB_AccordOpérateur.Items1"), resources.GetString("CB_AccordOpérateur.Items2"), resources.GetString("CB_AccordOpérateur.Items3"), resources.GetString("CB_AccordOpérateur.Items4"), resources.GetString("CB_AccordOpérateur.Items5")})
        Me.CB_AccordOpérateur.Name = "CB_AccordOpérateur"
        Me.CHMFile.SetShowHelp(Me.CB_AccordOpérateur, CType(resources.GetObject("CB_AccordOpérateur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_AccordOpérateur, resources.GetString("CB_AccordOpérateur.ToolTip"))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Name = "Label1"
        Me.CHMFile.SetShowHelp(Me.Label1, CType(resources.GetObject("Label1.ShowHelp"), Boolean))
        '
        'CB_Invités
        '
        Me.CB_Invités.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Invités.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Invités.DataSource = Me.bs_ListeInvites
        Me.CB_Invités.DisplayMember = "Guests"
        resources.ApplyResources(Me.CB_Invités, "CB_Invités")
        Me.CB_Invités.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Invités, resources.GetString("CB_Invités.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Invités, CType(resources.GetObject("CB_Invités.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Invités.Name = "CB_Invités"
        Me.CHMFile.SetShowHelp(Me.CB_Invités, CType(resources.GetObject("CB_Invités.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_Invités, resources.GetString("CB_Invités.ToolTip"))
        Me.CB_Invités.ValueMember = "Guests"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Name = "Label3"
        Me.CHMFile.SetShowHelp(Me.Label3, CType(resources.GetObject("Label3.ShowHelp"), Boolean))
        '
        'CB_Mets
        '
        Me.CB_Mets.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Mets.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Mets.DataSource = Me.bs_ListeMets
        Me.CB_Mets.DisplayMember = "Mets"
        resources.ApplyResources(Me.CB_Mets, "CB_Mets")
        Me.CB_Mets.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Mets, resources.GetString("CB_Mets.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Mets, CType(resources.GetObject("CB_Mets.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Mets.Name = "CB_Mets"
        Me.CHMFile.SetShowHelp(Me.CB_Mets, CType(resources.GetObject("CB_Mets.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_Mets, resources.GetString("CB_Mets.ToolTip"))
        Me.CB_Mets.ValueMember = "Mets"
        '
        'CB_InvitéOpérateur
        '
        Me.CB_InvitéOpérateur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_InvitéOpérateur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_InvitéOpérateur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_InvitéOpérateur.DropDownWidth = 50
        resources.ApplyResources(Me.CB_InvitéOpérateur, "CB_InvitéOpérateur")
        Me.CB_InvitéOpérateur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_InvitéOpérateur, resources.GetString("CB_InvitéOpérateur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_InvitéOpérateur, CType(resources.GetObject("CB_InvitéOpérateur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_InvitéOpérateur.Items.AddRange(New Object() {resources.GetString("CB_InvitéOpérateur.Items"), resources.GetString("CB_InvitéOpérateur.Items1")})
        Me.CB_InvitéOpérateur.Name = "CB_InvitéOpérateur"
        Me.CHMFile.SetShowHelp(Me.CB_InvitéOpérateur, CType(resources.GetObject("CB_InvitéOpérateur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_InvitéOpérateur, resources.GetString("CB_InvitéOpérateur.ToolTip"))
        '
        'CB_MetsOpérateur
        '
        Me.CB_MetsOpérateur.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_MetsOpérateur.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_MetsOpérateur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_MetsOpérateur.DropDownWidth = 50
        resources.ApplyResources(Me.CB_MetsOpérateur, "CB_MetsOpérateur")
        Me.CB_MetsOpérateur.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_MetsOpérateur, resources.GetString("CB_MetsOpérateur.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_MetsOpérateur, CType(resources.GetObject("CB_MetsOpérateur.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_MetsOpérateur.Items.AddRange(New Object() {resources.GetString("CB_MetsOpérateur.Items"), resources.GetString("CB_MetsOpérateur.Items1")})
        Me.CB_MetsOpérateur.Name = "CB_MetsOpérateur"
        Me.CHMFile.SetShowHelp(Me.CB_MetsOpérateur, CType(resources.GetObject("CB_MetsOpérateur.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.CB_MetsOpérateur, resources.GetString("CB_MetsOpérateur.ToolTip"))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Name = "Label5"
        Me.CHMFile.SetShowHelp(Me.Label5, CType(resources.GetObject("Label5.ShowHelp"), Boolean))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GB_CritèresListeDegust)
        Me.Panel1.Controls.Add(Me.GB_CritèresCaveListeContenu)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        Me.CHMFile.SetShowHelp(Me.Panel1, CType(resources.GetObject("Panel1.ShowHelp"), Boolean))
        '
        'Tab_Livredecave
        '
        Me.Tab_Livredecave.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tab_Livredecave.Controls.Add(Me.SplitContainer1)
        Me.Tab_Livredecave.Controls.Add(Me.Panel1)
        Me.Tab_Livredecave.Controls.Add(Me.TS_Livredecave)
        Me.CHMFile.SetHelpKeyword(Me.Tab_Livredecave, resources.GetString("Tab_Livredecave.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Tab_Livredecave, CType(resources.GetObject("Tab_Livredecave.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        resources.ApplyResources(Me.Tab_Livredecave, "Tab_Livredecave")
        Me.Tab_Livredecave.Name = "Tab_Livredecave"
        Me.CHMFile.SetShowHelp(Me.Tab_Livredecave, CType(resources.GetObject("Tab_Livredecave.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.Tab_Livredecave, resources.GetString("Tab_Livredecave.ToolTip"))
        '
        'TS_Livredecave
        '
        resources.ApplyResources(Me.TS_Livredecave, "TS_Livredecave")
        Me.TS_Livredecave.BackColor = System.Drawing.SystemColors.Control
        Me.TS_Livredecave.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CHMFile.SetHelpKeyword(Me.TS_Livredecave, resources.GetString("TS_Livredecave.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TS_Livredecave, CType(resources.GetObject("TS_Livredecave.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TS_Livredecave.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BT_Contenu, Me.BT_HistoriqueDégustations, Me.ToolStripSeparator17, Me.BT_RéinitCritères})
        Me.TS_Livredecave.Name = "TS_Livredecave"
        Me.TS_Livredecave.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CHMFile.SetShowHelp(Me.TS_Livredecave, CType(resources.GetObject("TS_Livredecave.ShowHelp"), Boolean))
        Me.TS_Livredecave.Stretch = True
        '
        'BT_Contenu
        '
        Me.BT_Contenu.AutoToolTip = False
        Me.BT_Contenu.BackColor = System.Drawing.Color.Green
        Me.BT_Contenu.Checked = True
        Me.BT_Contenu.CheckOnClick = True
        Me.BT_Contenu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BT_Contenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.BT_Contenu, "BT_Contenu")
        Me.BT_Contenu.ForeColor = System.Drawing.Color.White
        Me.BT_Contenu.Name = "BT_Contenu"
        '
        'BT_HistoriqueDégustations
        '
        Me.BT_HistoriqueDégustations.AutoToolTip = False
        Me.BT_HistoriqueDégustations.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BT_HistoriqueDégustations.CheckOnClick = True
        Me.BT_HistoriqueDégustations.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.BT_HistoriqueDégustations, "BT_HistoriqueDégustations")
        Me.BT_HistoriqueDégustations.ForeColor = System.Drawing.Color.White
        Me.BT_HistoriqueDégustations.Name = "BT_HistoriqueDégustations"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'BT_RéinitCritères
        '
        Me.BT_RéinitCritères.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BT_RéinitCritères, "BT_RéinitCritères")
        Me.BT_RéinitCritères.Margin = New System.Windows.Forms.Padding(10, 1, 10, 2)
        Me.BT_RéinitCritères.Name = "BT_RéinitCritères"
        '
        'Tab_Statistiques
        '
        Me.Tab_Statistiques.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tab_Statistiques.Controls.Add(Me.Panel3)
        Me.Tab_Statistiques.Controls.Add(Me.Panel4)
        Me.CHMFile.SetHelpKeyword(Me.Tab_Statistiques, resources.GetString("Tab_Statistiques.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Tab_Statistiques, CType(resources.GetObject("Tab_Statistiques.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        resources.ApplyResources(Me.Tab_Statistiques, "Tab_Statistiques")
        Me.Tab_Statistiques.Name = "Tab_Statistiques"
        Me.CHMFile.SetShowHelp(Me.Tab_Statistiques, CType(resources.GetObject("Tab_Statistiques.ShowHelp"), Boolean))
        Me.InfoBulle.SetToolTip(Me.Tab_Statistiques, resources.GetString("Tab_Statistiques.ToolTip"))
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.Chart_Contenu)
        Me.Panel3.Controls.Add(Me.StatusStrip1)
        Me.Panel3.Controls.Add(Me.LB_TitreGraphique)
        Me.Panel3.Name = "Panel3"
        Me.CHMFile.SetShowHelp(Me.Panel3, CType(resources.GetObject("Panel3.ShowHelp"), Boolean))
        '
        'Chart_Contenu
        '
        ChartArea1.Name = "ChartArea1"
        ChartArea2.Name = "ChartArea2"
        Me.Chart_Contenu.ChartAreas.Add(ChartArea1)
        Me.Chart_Contenu.ChartAreas.Add(ChartArea2)
        Me.Chart_Contenu.ContextMenuStrip = Me.CMS_Chart_Contenu
        resources.ApplyResources(Me.Chart_Contenu, "Chart_Contenu")
        Me.CHMFile.SetHelpKeyword(Me.Chart_Contenu, resources.GetString("Chart_Contenu.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Chart_Contenu, CType(resources.GetObject("Chart_Contenu.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Legend1.Name = "Legend1"
        Me.Chart_Contenu.Legends.Add(Legend1)
        Me.Chart_Contenu.Name = "Chart_Contenu"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Pie
        Series1.CustomProperties = "PieDrawingStyle=SoftEdge, PieLabelStyle=Outside"
        Series1.IsValueShownAsLabel = True
        Series1.IsVisibleInLegend = False
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series2.ChartArea = "ChartArea2"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series2.IsValueShownAsLabel = True
        Series2.LabelBackColor = System.Drawing.Color.White
        Series2.Legend = "Legend1"
        Series2.LegendText = "#LABEL"
        Series2.Name = "Series2"
        Me.Chart_Contenu.Series.Add(Series1)
        Me.Chart_Contenu.Series.Add(Series2)
        Me.CHMFile.SetShowHelp(Me.Chart_Contenu, CType(resources.GetObject("Chart_Contenu.ShowHelp"), Boolean))
        '
        'CMS_Chart_Contenu
        '
        Me.CMS_Chart_Contenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_SortByQty, Me.TSI_SortRegroupementContenu})
        Me.CMS_Chart_Contenu.Name = "CMS_Chart_Contenu"
        Me.CHMFile.SetShowHelp(Me.CMS_Chart_Contenu, CType(resources.GetObject("CMS_Chart_Contenu.ShowHelp"), Boolean))
        resources.ApplyResources(Me.CMS_Chart_Contenu, "CMS_Chart_Contenu")
        '
        'TSI_SortByQty
        '
        resources.ApplyResources(Me.TSI_SortByQty, "TSI_SortByQty")
        Me.TSI_SortByQty.Name = "TSI_SortByQty"
        '
        'TSI_SortRegroupementContenu
        '
        resources.ApplyResources(Me.TSI_SortRegroupementContenu, "TSI_SortRegroupementContenu")
        Me.TSI_SortRegroupementContenu.Name = "TSI_SortRegroupementContenu"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSSL_Min, Me.TSSL_Max, Me.TSSL_Total, Me.TSSL_Mean})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.CHMFile.SetShowHelp(Me.StatusStrip1, CType(resources.GetObject("StatusStrip1.ShowHelp"), Boolean))
        Me.StatusStrip1.SizingGrip = False
        '
        'TSSL_Min
        '
        Me.TSSL_Min.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TSSL_Min.Name = "TSSL_Min"
        resources.ApplyResources(Me.TSSL_Min, "TSSL_Min")
        '
        'TSSL_Max
        '
        Me.TSSL_Max.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TSSL_Max.Name = "TSSL_Max"
        Me.TSSL_Max.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        resources.ApplyResources(Me.TSSL_Max, "TSSL_Max")
        '
        'TSSL_Total
        '
        Me.TSSL_Total.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TSSL_Total.Name = "TSSL_Total"
        Me.TSSL_Total.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        resources.ApplyResources(Me.TSSL_Total, "TSSL_Total")
        '
        'TSSL_Mean
        '
        Me.TSSL_Mean.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TSSL_Mean.Name = "TSSL_Mean"
        Me.TSSL_Mean.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        resources.ApplyResources(Me.TSSL_Mean, "TSSL_Mean")
        '
        'LB_TitreGraphique
        '
        Me.LB_TitreGraphique.BackColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.LB_TitreGraphique, "LB_TitreGraphique")
        Me.LB_TitreGraphique.ForeColor = System.Drawing.Color.White
        Me.LB_TitreGraphique.Name = "LB_TitreGraphique"
        Me.CHMFile.SetShowHelp(Me.LB_TitreGraphique, CType(resources.GetObject("LB_TitreGraphique.ShowHelp"), Boolean))
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.TS_Statistiques)
        Me.Panel4.Controls.Add(Me.LB_Colonnes)
        Me.Panel4.Controls.Add(Me.DTP_MaxDate)
        Me.Panel4.Controls.Add(Me.DTP_MinDate)
        Me.Panel4.Controls.Add(Me.CB_Colonnes)
        Me.Panel4.Controls.Add(Me.LB_Plage)
        Me.Panel4.Controls.Add(Me.CB_Plage)
        Me.Panel4.Controls.Add(Me.LB_DateMax)
        Me.Panel4.Controls.Add(Me.LB_DateMin)
        Me.Panel4.Controls.Add(Me.LB_PériodeAnalyse)
        Me.Panel4.Controls.Add(Me.LB_Ordonnée)
        Me.Panel4.Controls.Add(Me.CB_Regroupement)
        Me.Panel4.Controls.Add(Me.CB_Ordonnée)
        Me.Panel4.Controls.Add(Me.LB_Regroupement)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.CHMFile.SetHelpNavigator(Me.Panel4, CType(resources.GetObject("Panel4.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.Panel4.Name = "Panel4"
        Me.CHMFile.SetShowHelp(Me.Panel4, CType(resources.GetObject("Panel4.ShowHelp"), Boolean))
        '
        'TS_Statistiques
        '
        resources.ApplyResources(Me.TS_Statistiques, "TS_Statistiques")
        Me.TS_Statistiques.BackColor = System.Drawing.SystemColors.Control
        Me.TS_Statistiques.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.CHMFile.SetHelpKeyword(Me.TS_Statistiques, resources.GetString("TS_Statistiques.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TS_Statistiques, CType(resources.GetObject("TS_Statistiques.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TS_Statistiques.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BT_stat_contenu, Me.BT_stat_consom, Me.ToolStripSeparator16, Me.TSI_CopyChart})
        Me.TS_Statistiques.Name = "TS_Statistiques"
        Me.TS_Statistiques.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CHMFile.SetShowHelp(Me.TS_Statistiques, CType(resources.GetObject("TS_Statistiques.ShowHelp"), Boolean))
        '
        'BT_stat_contenu
        '
        Me.BT_stat_contenu.AutoToolTip = False
        Me.BT_stat_contenu.BackColor = System.Drawing.Color.Green
        Me.BT_stat_contenu.Checked = True
        Me.BT_stat_contenu.CheckOnClick = True
        Me.BT_stat_contenu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BT_stat_contenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.BT_stat_contenu, "BT_stat_contenu")
        Me.BT_stat_contenu.ForeColor = System.Drawing.Color.White
        Me.BT_stat_contenu.Name = "BT_stat_contenu"
        '
        'BT_stat_consom
        '
        Me.BT_stat_consom.AutoToolTip = False
        Me.BT_stat_consom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BT_stat_consom.CheckOnClick = True
        Me.BT_stat_consom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.BT_stat_consom, "BT_stat_consom")
        Me.BT_stat_consom.ForeColor = System.Drawing.Color.White
        Me.BT_stat_consom.Name = "BT_stat_consom"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'TSI_CopyChart
        '
        Me.TSI_CopyChart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSI_CopyChart.Image = My.Resources.Resources.icon_copychart
        resources.ApplyResources(Me.TSI_CopyChart, "TSI_CopyChart")
        Me.TSI_CopyChart.Name = "TSI_CopyChart"
        '
        'LB_Colonnes
        '
        resources.ApplyResources(Me.LB_Colonnes, "LB_Colonnes")
        Me.LB_Colonnes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Colonnes.Name = "LB_Colonnes"
        Me.CHMFile.SetShowHelp(Me.LB_Colonnes, CType(resources.GetObject("LB_Colonnes.ShowHelp"), Boolean))
        '
        'DTP_MaxDate
        '
        Me.DTP_MaxDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CHMFile.SetHelpKeyword(Me.DTP_MaxDate, resources.GetString("DTP_MaxDate.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DTP_MaxDate, CType(resources.GetObject("DTP_MaxDate.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        resources.ApplyResources(Me.DTP_MaxDate, "DTP_MaxDate")
        Me.DTP_MaxDate.Name = "DTP_MaxDate"
        Me.CHMFile.SetShowHelp(Me.DTP_MaxDate, CType(resources.GetObject("DTP_MaxDate.ShowHelp"), Boolean))
        '
        'DTP_MinDate
        '
        Me.DTP_MinDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CHMFile.SetHelpKeyword(Me.DTP_MinDate, resources.GetString("DTP_MinDate.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DTP_MinDate, CType(resources.GetObject("DTP_MinDate.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        resources.ApplyResources(Me.DTP_MinDate, "DTP_MinDate")
        Me.DTP_MinDate.Name = "DTP_MinDate"
        Me.CHMFile.SetShowHelp(Me.DTP_MinDate, CType(resources.GetObject("DTP_MinDate.ShowHelp"), Boolean))
        '
        'CB_Colonnes
        '
        Me.CB_Colonnes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_Colonnes.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Colonnes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Colonnes.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Colonnes, resources.GetString("CB_Colonnes.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Colonnes, CType(resources.GetObject("CB_Colonnes.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Colonnes.Items.AddRange(New Object() {resources.GetString("CB_Colonnes.Items"), resources.GetString("CB_Colonnes.Items1")})
        resources.ApplyResources(Me.CB_Colonnes, "CB_Colonnes")
        Me.CB_Colonnes.Name = "CB_Colonnes"
        Me.CHMFile.SetShowHelp(Me.CB_Colonnes, CType(resources.GetObject("CB_Colonnes.ShowHelp"), Boolean))
        '
        'LB_Plage
        '
        resources.ApplyResources(Me.LB_Plage, "LB_Plage")
        Me.LB_Plage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Plage.Name = "LB_Plage"
        Me.CHMFile.SetShowHelp(Me.LB_Plage, CType(resources.GetObject("LB_Plage.ShowHelp"), Boolean))
        '
        'CB_Plage
        '
        Me.CB_Plage.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_Plage.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Plage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Plage.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Plage, resources.GetString("CB_Plage.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Plage, CType(resources.GetObject("CB_Plage.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Plage.Items.AddRange(New Object() {resources.GetString("CB_Plage.Items"), resources.GetString("CB_Plage.Items1"), resources.GetString("CB_Plage.Items2"), resources.GetString("CB_Plage.Items3"), resources.GetString("CB_Plage.Items4"), resources.GetString("CB_Plage.Items5"), resources.GetString("CB_Plage.Items6"), resources.GetString("CB_Plage.Items7"), resources.GetString("CB_Plage.Items8")})
        resources.ApplyResources(Me.CB_Plage, "CB_Plage")
        Me.CB_Plage.Name = "CB_Plage"
        Me.CHMFile.SetShowHelp(Me.CB_Plage, CType(resources.GetObject("CB_Plage.ShowHelp"), Boolean))
        '
        'LB_DateMax
        '
        resources.ApplyResources(Me.LB_DateMax, "LB_DateMax")
        Me.LB_DateMax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_DateMax.Name = "LB_DateMax"
        Me.CHMFile.SetShowHelp(Me.LB_DateMax, CType(resources.GetObject("LB_DateMax.ShowHelp"), Boolean))
        '
        'LB_DateMin
        '
        resources.ApplyResources(Me.LB_DateMin, "LB_DateMin")
        Me.LB_DateMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_DateMin.Name = "LB_DateMin"
        Me.CHMFile.SetShowHelp(Me.LB_DateMin, CType(resources.GetObject("LB_DateMin.ShowHelp"), Boolean))
        '
        'LB_PériodeAnalyse
        '
        resources.ApplyResources(Me.LB_PériodeAnalyse, "LB_PériodeAnalyse")
        Me.LB_PériodeAnalyse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_PériodeAnalyse.Name = "LB_PériodeAnalyse"
        Me.CHMFile.SetShowHelp(Me.LB_PériodeAnalyse, CType(resources.GetObject("LB_PériodeAnalyse.ShowHelp"), Boolean))
        '
        'LB_Ordonnée
        '
        resources.ApplyResources(Me.LB_Ordonnée, "LB_Ordonnée")
        Me.LB_Ordonnée.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Ordonnée.Name = "LB_Ordonnée"
        Me.CHMFile.SetShowHelp(Me.LB_Ordonnée, CType(resources.GetObject("LB_Ordonnée.ShowHelp"), Boolean))
        '
        'CB_Regroupement
        '
        Me.CB_Regroupement.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_Regroupement.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Regroupement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Regroupement.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Regroupement, resources.GetString("CB_Regroupement.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Regroupement, CType(resources.GetObject("CB_Regroupement.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Regroupement.Items.AddRange(New Object() {resources.GetString("CB_Regroupement.Items"), resources.GetString("CB_Regroupement.Items1"), resources.GetString("CB_Regroupement.Items2"), resources.GetString("CB_Regroupement.Items3"), resources.GetString("CB_Regroupement.Items4")})
        resources.ApplyResources(Me.CB_Regroupement, "CB_Regroupement")
        Me.CB_Regroupement.Name = "CB_Regroupement"
        Me.CHMFile.SetShowHelp(Me.CB_Regroupement, CType(resources.GetObject("CB_Regroupement.ShowHelp"), Boolean))
        '
        'CB_Ordonnée
        '
        Me.CB_Ordonnée.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.CB_Ordonnée.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Ordonnée.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Ordonnée.FormattingEnabled = True
        Me.CHMFile.SetHelpKeyword(Me.CB_Ordonnée, resources.GetString("CB_Ordonnée.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CB_Ordonnée, CType(resources.GetObject("CB_Ordonnée.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CB_Ordonnée.Items.AddRange(New Object() {resources.GetString("CB_Ordonnée.Items"), resources.GetString("CB_Ordonnée.Items1")})
        resources.ApplyResources(Me.CB_Ordonnée, "CB_Ordonnée")
        Me.CB_Ordonnée.Name = "CB_Ordonnée"
        Me.CHMFile.SetShowHelp(Me.CB_Ordonnée, CType(resources.GetObject("CB_Ordonnée.ShowHelp"), Boolean))
        '
        'LB_Regroupement
        '
        resources.ApplyResources(Me.LB_Regroupement, "LB_Regroupement")
        Me.LB_Regroupement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Regroupement.Name = "LB_Regroupement"
        Me.CHMFile.SetShowHelp(Me.LB_Regroupement, CType(resources.GetObject("LB_Regroupement.ShowHelp"), Boolean))
        '
        'TC_Main
        '
        Me.TC_Main.Controls.Add(Me.Tab_Livredecave)
        Me.TC_Main.Controls.Add(Me.Tab_Statistiques)
        resources.ApplyResources(Me.TC_Main, "TC_Main")
        Me.TC_Main.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TC_Main.Name = "TC_Main"
        Me.TC_Main.SelectedIndex = 0
        Me.CHMFile.SetShowHelp(Me.TC_Main, CType(resources.GetObject("TC_Main.ShowHelp"), Boolean))
        Me.TC_Main.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'Menu_Main
        '
        Me.Menu_Main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_Save, Me.TSI_Configuration, Me.TSI_HelpMain})
        resources.ApplyResources(Me.Menu_Main, "Menu_Main")
        Me.Menu_Main.Name = "Menu_Main"
        Me.Menu_Main.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CHMFile.SetShowHelp(Me.Menu_Main, CType(resources.GetObject("Menu_Main.ShowHelp"), Boolean))
        '
        'TSI_Save
        '
        Me.TSI_Save.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_ReinitDB, Me.TSI_BackupRestore})
        Me.TSI_Save.Name = "TSI_Save"
        resources.ApplyResources(Me.TSI_Save, "TSI_Save")
        '
        'TSI_ReinitDB
        '
        Me.TSI_ReinitDB.Image = My.Resources.Resources.icon_database
        Me.TSI_ReinitDB.Name = "TSI_ReinitDB"
        resources.ApplyResources(Me.TSI_ReinitDB, "TSI_ReinitDB")
        '
        'TSI_BackupRestore
        '
        resources.ApplyResources(Me.TSI_BackupRestore, "TSI_BackupRestore")
        Me.TSI_BackupRestore.Name = "TSI_BackupRestore"
        '
        'TSI_Configuration
        '
        Me.TSI_Configuration.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_Langue, Me.TSI_AutomaticUpdate, Me.ToolStripSeparator21, Me.TSI_Options})
        Me.TSI_Configuration.Name = "TSI_Configuration"
        resources.ApplyResources(Me.TSI_Configuration, "TSI_Configuration")
        '
        'TSI_Langue
        '
        Me.TSI_Langue.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_English, Me.TSI_French})
        Me.TSI_Langue.Name = "TSI_Langue"
        resources.ApplyResources(Me.TSI_Langue, "TSI_Langue")
        '
        'TSI_English
        '
        Me.TSI_English.CheckOnClick = True
        Me.TSI_English.Name = "TSI_English"
        resources.ApplyResources(Me.TSI_English, "TSI_English")
        '
        'TSI_French
        '
        Me.TSI_French.CheckOnClick = True
        Me.TSI_French.Name = "TSI_French"
        resources.ApplyResources(Me.TSI_French, "TSI_French")
        '
        'TSI_AutomaticUpdate
        '
        Me.TSI_AutomaticUpdate.Checked = True
        Me.TSI_AutomaticUpdate.CheckOnClick = True
        Me.TSI_AutomaticUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSI_AutomaticUpdate.Name = "TSI_AutomaticUpdate"
        resources.ApplyResources(Me.TSI_AutomaticUpdate, "TSI_AutomaticUpdate")
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        resources.ApplyResources(Me.ToolStripSeparator21, "ToolStripSeparator21")
        '
        'TSI_Options
        '
        resources.ApplyResources(Me.TSI_Options, "TSI_Options")
        Me.TSI_Options.Name = "TSI_Options"
        '
        'TSI_HelpMain
        '
        Me.TSI_HelpMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_Help, Me.TSI_Web, Me.TSI_Assistance, Me.TSI_Update, Me.TSI_About, Me.ToolStripSeparator20, Me.TSI_Buy})
        Me.TSI_HelpMain.Name = "TSI_HelpMain"
        resources.ApplyResources(Me.TSI_HelpMain, "TSI_HelpMain")
        '
        'TSI_Help
        '
        Me.TSI_Help.Image = My.Resources.Resources.icon_help
        Me.TSI_Help.Name = "TSI_Help"
        resources.ApplyResources(Me.TSI_Help, "TSI_Help")
        '
        'TSI_Web
        '
        Me.TSI_Web.Name = "TSI_Web"
        resources.ApplyResources(Me.TSI_Web, "TSI_Web")
        '
        'TSI_Assistance
        '
        Me.TSI_Assistance.Name = "TSI_Assistance"
        resources.ApplyResources(Me.TSI_Assistance, "TSI_Assistance")
        '
        'TSI_Update
        '
        Me.TSI_Update.Name = "TSI_Update"
        resources.ApplyResources(Me.TSI_Update, "TSI_Update")
        '
        'TSI_About
        '
        Me.TSI_About.Image = My.Resources.Resources.icon_info
        Me.TSI_About.Name = "TSI_About"
        resources.ApplyResources(Me.TSI_About, "TSI_About")
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'TSI_Buy
        '
        Me.TSI_Buy.Name = "TSI_Buy"
        resources.ApplyResources(Me.TSI_Buy, "TSI_Buy")
        '
        'CMS_Chart_Degust
        '
        Me.CMS_Chart_Degust.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSI_SortBarASC, Me.TSI_SortBarDESC, Me.TSI_SortRegroupementDegust})
        Me.CMS_Chart_Degust.Name = "CMS_chart"
        Me.CHMFile.SetShowHelp(Me.CMS_Chart_Degust, CType(resources.GetObject("CMS_Chart_Degust.ShowHelp"), Boolean))
        resources.ApplyResources(Me.CMS_Chart_Degust, "CMS_Chart_Degust")
        '
        'TSI_SortBarASC
        '
        resources.ApplyResources(Me.TSI_SortBarASC, "TSI_SortBarASC")
        Me.TSI_SortBarASC.Name = "TSI_SortBarASC"
        '
        'TSI_SortBarDESC
        '
        resources.ApplyResources(Me.TSI_SortBarDESC, "TSI_SortBarDESC")
        Me.TSI_SortBarDESC.Name = "TSI_SortBarDESC"
        '
        'TSI_SortRegroupementDegust
        '
        resources.ApplyResources(Me.TSI_SortRegroupementDegust, "TSI_SortRegroupementDegust")
        Me.TSI_SortRegroupementDegust.Name = "TSI_SortRegroupementDegust"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "chart.ico")
        '
        'CHMFile
        '
        resources.ApplyResources(Me.CHMFile, "CHMFile")
        '
        'ta_References
        '
        Me.ta_References.ClearBeforeFill = True
        '
        'ta_VinsConsom
        '
        Me.ta_VinsConsom.ClearBeforeFill = True
        '
        'ta_VinsAchat
        '
        Me.ta_VinsAchat.ClearBeforeFill = True
        '
        'ta_CaveListeContenu
        '
        Me.ta_CaveListeContenu.ClearBeforeFill = True
        '
        'ta_Vins
        '
        Me.ta_Vins.ClearBeforeFill = True
        '
        'ta_Appellations
        '
        Me.ta_Appellations.ClearBeforeFill = True
        '
        'ta_Pays
        '
        Me.ta_Pays.ClearBeforeFill = True
        '
        'ta_Regions
        '
        Me.ta_Regions.ClearBeforeFill = True
        '
        'ta_Couleurs
        '
        Me.ta_Couleurs.ClearBeforeFill = True
        '
        'ta_ListeDegust
        '
        Me.ta_ListeDegust.ClearBeforeFill = True
        '
        'ta_ListeMets
        '
        Me.ta_ListeMets.ClearBeforeFill = True
        '
        'ta_ListeInvites
        '
        Me.ta_ListeInvites.ClearBeforeFill = True
        '
        'ta_APPSETTINGS
        '
        Me.ta_APPSETTINGS.ClearBeforeFill = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "QuantiteDetenue"
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle35
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "QuantiteDetenue"
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle36
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "QuantiteDetenue"
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle37
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'FORM_DétailCave
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Controls.Add(Me.TC_Main)
        Me.Controls.Add(Me.Menu_Main)
        Me.MainMenuStrip = Me.Menu_Main
        Me.Name = "FORM_DétailCave"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DG_CaveListeContenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS_ContenuParent.ResumeLayout(False)
        CType(Me.bs_CaveListeContenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_ListeDegust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_ListeDegust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BN_ContenuParent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BN_ContenuParent.ResumeLayout(False)
        Me.BN_ContenuParent.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DG_HistoriqueAchats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_VinsAchat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BN_VinsAchat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BN_VinsAchat.ResumeLayout(False)
        Me.BN_VinsAchat.PerformLayout()
        CType(Me.bs_VinsConsom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BN_VinsConsommés, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BN_VinsConsommés.ResumeLayout(False)
        Me.BN_VinsConsommés.PerformLayout()
        CType(Me.NUM_QtéConsommée, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_ListeInvites, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bs_ListeInvites.Sort = "Guests"
        CType(Me.bs_ListeMets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bs_ListeMets.Sort = "Mets"
        Me.GB_CritèresCaveListeContenu.ResumeLayout(False)
        Me.GB_CritèresCaveListeContenu.PerformLayout()
        CType(Me.bs_Appellations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bs_Appellations.Sort = "Appellation"
        CType(Me.bs_Couleurs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bs_Couleurs.Sort = "Couleur"
        CType(Me.bs_Regions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_CritèresListeDegust.ResumeLayout(False)
        Me.GB_CritèresListeDegust.PerformLayout()
        CType(Me.NUM_Rating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM_Accord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Tab_Livredecave.ResumeLayout(False)
        Me.TS_Livredecave.ResumeLayout(False)
        Me.TS_Livredecave.PerformLayout()
        Me.Tab_Statistiques.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Chart_Contenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS_Chart_Contenu.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TS_Statistiques.ResumeLayout(False)
        Me.TS_Statistiques.PerformLayout()
        Me.TC_Main.ResumeLayout(False)
        Me.Menu_Main.ResumeLayout(False)
        Me.Menu_Main.PerformLayout()
        Me.CMS_Chart_Degust.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
