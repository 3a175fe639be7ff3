<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DétailChartContenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DétailChartContenu))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DG_CaveListeContenu = New System.Windows.Forms.DataGridView()
        Me.bs_CaveListeContenu = New System.Windows.Forms.BindingSource(Me.components)
        Me.CaveDataSet = New Obvenix.CaveDataSet()
        Me.BT_Fermer = New System.Windows.Forms.Button()
        Me.ta_CaveListeContenu = New Obvenix.CaveDataSetTableAdapters.ta_CaveListeContenu()
        Me.CHMFile = New System.Windows.Forms.HelpProvider()
        Me.QuantiteDetenueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaysDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RegionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AppellationDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Couleur = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DomaineDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProprioDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComplementsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CuveeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CepagesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MillesimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ApogeeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DG_CaveListeContenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bs_CaveListeContenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DG_CaveListeContenu)
        Me.CHMFile.SetShowHelp(Me.SplitContainer1.Panel1, CType(resources.GetObject("SplitContainer1.Panel1.ShowHelp"), Boolean))
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.BT_Fermer)
        Me.CHMFile.SetShowHelp(Me.SplitContainer1.Panel2, CType(resources.GetObject("SplitContainer1.Panel2.ShowHelp"), Boolean))
        Me.CHMFile.SetShowHelp(Me.SplitContainer1, CType(resources.GetObject("SplitContainer1.ShowHelp"), Boolean))
        '
        'DG_CaveListeContenu
        '
        Me.DG_CaveListeContenu.AllowUserToAddRows = False
        Me.DG_CaveListeContenu.AllowUserToDeleteRows = False
        Me.DG_CaveListeContenu.AllowUserToOrderColumns = True
        Me.DG_CaveListeContenu.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DG_CaveListeContenu.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_CaveListeContenu.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_CaveListeContenu.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DG_CaveListeContenu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_CaveListeContenu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QuantiteDetenueDataGridViewTextBoxColumn, Me.PaysDataGridViewTextBoxColumn, Me.RegionDataGridViewTextBoxColumn, Me.AppellationDataGridViewTextBoxColumn, Me.Couleur, Me.DomaineDataGridViewTextBoxColumn, Me.ProprioDataGridViewTextBoxColumn, Me.ComplementsDataGridViewTextBoxColumn, Me.CuveeDataGridViewTextBoxColumn, Me.CepagesDataGridViewTextBoxColumn, Me.MillesimeDataGridViewTextBoxColumn, Me.FormatDataGridViewTextBoxColumn, Me.ApogeeDataGridViewTextBoxColumn})
        Me.DG_CaveListeContenu.DataSource = Me.bs_CaveListeContenu
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_CaveListeContenu.DefaultCellStyle = DataGridViewCellStyle3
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
        'BT_Fermer
        '
        resources.ApplyResources(Me.BT_Fermer, "BT_Fermer")
        Me.BT_Fermer.BackColor = System.Drawing.SystemColors.Control
        Me.BT_Fermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CHMFile.SetHelpKeyword(Me.BT_Fermer, resources.GetString("BT_Fermer.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Fermer, CType(resources.GetObject("BT_Fermer.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.BT_Fermer.Name = "BT_Fermer"
        Me.CHMFile.SetShowHelp(Me.BT_Fermer, CType(resources.GetObject("BT_Fermer.ShowHelp"), Boolean))
        Me.BT_Fermer.UseVisualStyleBackColor = False
        '
        'ta_CaveListeContenu
        '
        Me.ta_CaveListeContenu.ClearBeforeFill = True
        '
        'CHMFile
        '
        resources.ApplyResources(Me.CHMFile, "CHMFile")
        '
        'QuantiteDetenueDataGridViewTextBoxColumn
        '
        Me.QuantiteDetenueDataGridViewTextBoxColumn.DataPropertyName = "QuantiteDetenue"
        resources.ApplyResources(Me.QuantiteDetenueDataGridViewTextBoxColumn, "QuantiteDetenueDataGridViewTextBoxColumn")
        Me.QuantiteDetenueDataGridViewTextBoxColumn.Name = "QuantiteDetenueDataGridViewTextBoxColumn"
        Me.QuantiteDetenueDataGridViewTextBoxColumn.ReadOnly = True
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
        'ProprioDataGridViewTextBoxColumn
        '
        Me.ProprioDataGridViewTextBoxColumn.DataPropertyName = "Proprio"
        resources.ApplyResources(Me.ProprioDataGridViewTextBoxColumn, "ProprioDataGridViewTextBoxColumn")
        Me.ProprioDataGridViewTextBoxColumn.Name = "ProprioDataGridViewTextBoxColumn"
        Me.ProprioDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ComplementsDataGridViewTextBoxColumn
        '
        Me.ComplementsDataGridViewTextBoxColumn.DataPropertyName = "Complements"
        resources.ApplyResources(Me.ComplementsDataGridViewTextBoxColumn, "ComplementsDataGridViewTextBoxColumn")
        Me.ComplementsDataGridViewTextBoxColumn.Name = "ComplementsDataGridViewTextBoxColumn"
        Me.ComplementsDataGridViewTextBoxColumn.ReadOnly = True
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
        'FormatDataGridViewTextBoxColumn
        '
        Me.FormatDataGridViewTextBoxColumn.DataPropertyName = "Format"
        resources.ApplyResources(Me.FormatDataGridViewTextBoxColumn, "FormatDataGridViewTextBoxColumn")
        Me.FormatDataGridViewTextBoxColumn.Name = "FormatDataGridViewTextBoxColumn"
        Me.FormatDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ApogeeDataGridViewTextBoxColumn
        '
        Me.ApogeeDataGridViewTextBoxColumn.DataPropertyName = "Apogee"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ApogeeDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.ApogeeDataGridViewTextBoxColumn, "ApogeeDataGridViewTextBoxColumn")
        Me.ApogeeDataGridViewTextBoxColumn.Name = "ApogeeDataGridViewTextBoxColumn"
        Me.ApogeeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DétailChartContenu
        '
        Me.AcceptButton = Me.BT_Fermer
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CancelButton = Me.BT_Fermer
        Me.Controls.Add(Me.SplitContainer1)
        Me.CHMFile.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.Name = "DétailChartContenu"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ShowInTaskbar = False
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DG_CaveListeContenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bs_CaveListeContenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DG_CaveListeContenu As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT_Fermer As System.Windows.Forms.Button
    Friend WithEvents CaveDataSet As Obvenix.CaveDataSet
    Friend WithEvents bs_CaveListeContenu As System.Windows.Forms.BindingSource
    Friend WithEvents ta_CaveListeContenu As Obvenix.CaveDataSetTableAdapters.ta_CaveListeContenu
    Friend WithEvents CHMFile As System.Windows.Forms.HelpProvider
    Friend WithEvents QuantiteDetenueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaysDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RegionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppellationDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Couleur As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DomaineDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProprioDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComplementsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CuveeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CepagesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MillesimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FormatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ApogeeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
