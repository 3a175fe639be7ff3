<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DétailChartDegust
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DétailChartDegust))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DG_ListeDegust = New System.Windows.Forms.DataGridView()
        Me.bs_ListeDegust = New System.Windows.Forms.BindingSource(Me.components)
        Me.CaveDataSet = New Obvenix.CaveDataSet()
        Me.BT_Fermer = New System.Windows.Forms.Button()
        Me.ta_ListeDegust = New Obvenix.CaveDataSetTableAdapters.ta_ListeDegust()
        Me.CHMFile = New System.Windows.Forms.HelpProvider()
        Me.DateDegust = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaysDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RegionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AppellationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Couleur = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DomaineDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CuveeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CepagesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MillesimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MetsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuestsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RatingDataGridViewTextBoxColumn = New CustomWinFormControls.DataGridViewStarRateColumn()
        Me.AccordDataGridViewTextBoxColumn = New CustomWinFormControls.DataGridViewStarRateColumn()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DG_ListeDegust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_ListeDegust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.CHMFile.SetHelpKeyword(Me.SplitContainer1, resources.GetString("SplitContainer1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.SplitContainer1, CType(resources.GetObject("SplitContainer1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.SplitContainer1, resources.GetString("SplitContainer1.HelpString"))
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        Me.SplitContainer1.Panel1.Controls.Add(Me.DG_ListeDegust)
        Me.CHMFile.SetHelpKeyword(Me.SplitContainer1.Panel1, resources.GetString("SplitContainer1.Panel1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.SplitContainer1.Panel1, CType(resources.GetObject("SplitContainer1.Panel1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.SplitContainer1.Panel1, resources.GetString("SplitContainer1.Panel1.HelpString"))
        Me.CHMFile.SetShowHelp(Me.SplitContainer1.Panel1, CType(resources.GetObject("SplitContainer1.Panel1.ShowHelp"), Boolean))
        '
        'SplitContainer1.Panel2
        '
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Red
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_Fermer)
        Me.CHMFile.SetHelpKeyword(Me.SplitContainer1.Panel2, resources.GetString("SplitContainer1.Panel2.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.SplitContainer1.Panel2, CType(resources.GetObject("SplitContainer1.Panel2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.SplitContainer1.Panel2, resources.GetString("SplitContainer1.Panel2.HelpString"))
        Me.CHMFile.SetShowHelp(Me.SplitContainer1.Panel2, CType(resources.GetObject("SplitContainer1.Panel2.ShowHelp"), Boolean))
        Me.CHMFile.SetShowHelp(Me.SplitContainer1, CType(resources.GetObject("SplitContainer1.ShowHelp"), Boolean))
        '
        'DG_ListeDegust
        '
        resources.ApplyResources(Me.DG_ListeDegust, "DG_ListeDegust")
        Me.DG_ListeDegust.AllowUserToAddRows = False
        Me.DG_ListeDegust.AllowUserToDeleteRows = False
        Me.DG_ListeDegust.AllowUserToOrderColumns = True
        Me.DG_ListeDegust.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DG_ListeDegust.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DG_ListeDegust.AutoGenerateColumns = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_ListeDegust.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DG_ListeDegust.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_ListeDegust.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DateDegust, Me.PaysDataGridViewTextBoxColumn, Me.RegionDataGridViewTextBoxColumn, Me.AppellationDataGridViewTextBoxColumn, Me.Couleur, Me.DomaineDataGridViewTextBoxColumn, Me.CuveeDataGridViewTextBoxColumn, Me.CepagesDataGridViewTextBoxColumn, Me.MillesimeDataGridViewTextBoxColumn, Me.MetsDataGridViewTextBoxColumn, Me.GuestsDataGridViewTextBoxColumn, Me.RatingDataGridViewTextBoxColumn, Me.AccordDataGridViewTextBoxColumn})
        Me.DG_ListeDegust.DataSource = Me.bs_ListeDegust
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_ListeDegust.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_ListeDegust.GridColor = System.Drawing.SystemColors.Control
        Me.CHMFile.SetHelpKeyword(Me.DG_ListeDegust, resources.GetString("DG_ListeDegust.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.DG_ListeDegust, CType(resources.GetObject("DG_ListeDegust.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.DG_ListeDegust, resources.GetString("DG_ListeDegust.HelpString"))
        Me.DG_ListeDegust.MultiSelect = False
        Me.DG_ListeDegust.Name = "DG_ListeDegust"
        Me.DG_ListeDegust.ReadOnly = True
        Me.DG_ListeDegust.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG_ListeDegust.RowTemplate.Height = 18
        Me.DG_ListeDegust.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CHMFile.SetShowHelp(Me.DG_ListeDegust, CType(resources.GetObject("DG_ListeDegust.ShowHelp"), Boolean))
        '
        'bs_ListeDegust
        '
        Me.bs_ListeDegust.DataMember = "dt_ListeDegust"
        Me.bs_ListeDegust.DataSource = Me.CaveDataSet
        '
        'CaveDataSet
        '
        Me.CaveDataSet.DataSetName = "CaveDataSet"
        Me.CaveDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BT_Fermer
        '
        resources.ApplyResources(Me.BT_Fermer, "BT_Fermer")
        Me.BT_Fermer.BackColor = System.Drawing.SystemColors.Control
        Me.BT_Fermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CHMFile.SetHelpKeyword(Me.BT_Fermer, resources.GetString("BT_Fermer.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Fermer, CType(resources.GetObject("BT_Fermer.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.BT_Fermer, resources.GetString("BT_Fermer.HelpString"))
        Me.BT_Fermer.Name = "BT_Fermer"
        Me.CHMFile.SetShowHelp(Me.BT_Fermer, CType(resources.GetObject("BT_Fermer.ShowHelp"), Boolean))
        Me.BT_Fermer.UseVisualStyleBackColor = False
        '
        'ta_ListeDegust
        '
        Me.ta_ListeDegust.ClearBeforeFill = True
        '
        'CHMFile
        '
        resources.ApplyResources(Me.CHMFile, "CHMFile")
        '
        'DateDegust
        '
        Me.DateDegust.DataPropertyName = "DateDegust"
        resources.ApplyResources(Me.DateDegust, "DateDegust")
        Me.DateDegust.Name = "DateDegust"
        Me.DateDegust.ReadOnly = True
        '
        'PaysDataGridViewTextBoxColumn
        '
        Me.PaysDataGridViewTextBoxColumn.DataPropertyName = "Pays"
        resources.ApplyResources(Me.PaysDataGridViewTextBoxColumn, "PaysDataGridViewTextBoxColumn")
        Me.PaysDataGridViewTextBoxColumn.Name = "PaysDataGridViewTextBoxColumn"
        Me.PaysDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RegionDataGridViewTextBoxColumn
        '
        Me.RegionDataGridViewTextBoxColumn.DataPropertyName = "Region"
        resources.ApplyResources(Me.RegionDataGridViewTextBoxColumn, "RegionDataGridViewTextBoxColumn")
        Me.RegionDataGridViewTextBoxColumn.Name = "RegionDataGridViewTextBoxColumn"
        Me.RegionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AppellationDataGridViewTextBoxColumn
        '
        Me.AppellationDataGridViewTextBoxColumn.DataPropertyName = "Appellation"
        resources.ApplyResources(Me.AppellationDataGridViewTextBoxColumn, "AppellationDataGridViewTextBoxColumn")
        Me.AppellationDataGridViewTextBoxColumn.Name = "AppellationDataGridViewTextBoxColumn"
        Me.AppellationDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Couleur
        '
        Me.Couleur.DataPropertyName = "Couleur"
        resources.ApplyResources(Me.Couleur, "Couleur")
        Me.Couleur.Name = "Couleur"
        Me.Couleur.ReadOnly = True
        '
        'DomaineDataGridViewTextBoxColumn
        '
        Me.DomaineDataGridViewTextBoxColumn.DataPropertyName = "Domaine"
        resources.ApplyResources(Me.DomaineDataGridViewTextBoxColumn, "DomaineDataGridViewTextBoxColumn")
        Me.DomaineDataGridViewTextBoxColumn.Name = "DomaineDataGridViewTextBoxColumn"
        Me.DomaineDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CuveeDataGridViewTextBoxColumn
        '
        Me.CuveeDataGridViewTextBoxColumn.DataPropertyName = "Cuvee"
        resources.ApplyResources(Me.CuveeDataGridViewTextBoxColumn, "CuveeDataGridViewTextBoxColumn")
        Me.CuveeDataGridViewTextBoxColumn.Name = "CuveeDataGridViewTextBoxColumn"
        Me.CuveeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CepagesDataGridViewTextBoxColumn
        '
        Me.CepagesDataGridViewTextBoxColumn.DataPropertyName = "N_consom"
        resources.ApplyResources(Me.CepagesDataGridViewTextBoxColumn, "CepagesDataGridViewTextBoxColumn")
        Me.CepagesDataGridViewTextBoxColumn.Name = "CepagesDataGridViewTextBoxColumn"
        Me.CepagesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MillesimeDataGridViewTextBoxColumn
        '
        Me.MillesimeDataGridViewTextBoxColumn.DataPropertyName = "Millesime"
        resources.ApplyResources(Me.MillesimeDataGridViewTextBoxColumn, "MillesimeDataGridViewTextBoxColumn")
        Me.MillesimeDataGridViewTextBoxColumn.Name = "MillesimeDataGridViewTextBoxColumn"
        Me.MillesimeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MetsDataGridViewTextBoxColumn
        '
        Me.MetsDataGridViewTextBoxColumn.DataPropertyName = "Mets"
        resources.ApplyResources(Me.MetsDataGridViewTextBoxColumn, "MetsDataGridViewTextBoxColumn")
        Me.MetsDataGridViewTextBoxColumn.Name = "MetsDataGridViewTextBoxColumn"
        Me.MetsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'GuestsDataGridViewTextBoxColumn
        '
        Me.GuestsDataGridViewTextBoxColumn.DataPropertyName = "Guests"
        resources.ApplyResources(Me.GuestsDataGridViewTextBoxColumn, "GuestsDataGridViewTextBoxColumn")
        Me.GuestsDataGridViewTextBoxColumn.Name = "GuestsDataGridViewTextBoxColumn"
        Me.GuestsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RatingDataGridViewTextBoxColumn
        '
        Me.RatingDataGridViewTextBoxColumn.DataPropertyName = "Rating"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RatingDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.RatingDataGridViewTextBoxColumn, "RatingDataGridViewTextBoxColumn")
        Me.RatingDataGridViewTextBoxColumn.Name = "RatingDataGridViewTextBoxColumn"
        Me.RatingDataGridViewTextBoxColumn.ReadOnly = True
        Me.RatingDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RatingDataGridViewTextBoxColumn.StarAlignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RatingDataGridViewTextBoxColumn.StarHeight = 15
        Me.RatingDataGridViewTextBoxColumn.StarImage = CType(resources.GetObject("RatingDataGridViewTextBoxColumn.StarImage"), System.Drawing.Image)
        Me.RatingDataGridViewTextBoxColumn.StarWidth = 15
        '
        'AccordDataGridViewTextBoxColumn
        '
        Me.AccordDataGridViewTextBoxColumn.DataPropertyName = "Accord"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.AccordDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.AccordDataGridViewTextBoxColumn, "AccordDataGridViewTextBoxColumn")
        Me.AccordDataGridViewTextBoxColumn.Name = "AccordDataGridViewTextBoxColumn"
        Me.AccordDataGridViewTextBoxColumn.ReadOnly = True
        Me.AccordDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AccordDataGridViewTextBoxColumn.StarAlignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.AccordDataGridViewTextBoxColumn.StarHeight = 15
        Me.AccordDataGridViewTextBoxColumn.StarImage = CType(resources.GetObject("AccordDataGridViewTextBoxColumn.StarImage"), System.Drawing.Image)
        Me.AccordDataGridViewTextBoxColumn.StarWidth = 15
        '
        'DétailChartDegust
        '
        Me.AcceptButton = Me.BT_Fermer
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CancelButton = Me.BT_Fermer
        Me.Controls.Add(Me.SplitContainer1)
        Me.CHMFile.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me, resources.GetString("$this.HelpString"))
        Me.Name = "DétailChartDegust"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DG_ListeDegust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_ListeDegust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DG_ListeDegust As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_Fermer As System.Windows.Forms.Button
    Friend WithEvents CaveDataSet As Obvenix.CaveDataSet
    Friend WithEvents bs_ListeDegust As System.Windows.Forms.BindingSource
    Friend WithEvents ta_ListeDegust As Obvenix.CaveDataSetTableAdapters.ta_ListeDegust
    Friend WithEvents CHMFile As System.Windows.Forms.HelpProvider
    Friend WithEvents DateDegust As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaysDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RegionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppellationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Couleur As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DomaineDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CuveeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CepagesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MillesimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MetsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GuestsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RatingDataGridViewTextBoxColumn As CustomWinFormControls.DataGridViewStarRateColumn
    Friend WithEvents AccordDataGridViewTextBoxColumn As CustomWinFormControls.DataGridViewStarRateColumn
End Class
