Partial Class Form_Licence
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
	End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents CmdAccepter As System.Windows.Forms.Button
    Public WithEvents CmdRefuser As System.Windows.Forms.Button
    Public WithEvents _CtrlOnglet_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents LblInstructions As System.Windows.Forms.Label
    Public WithEvents LblEMail As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents TxtEMail As System.Windows.Forms.TextBox
    Public WithEvents TxtClient As System.Windows.Forms.TextBox
    Public WithEvents TxtCleAuthentification As System.Windows.Forms.TextBox
    Public WithEvents CmdCreerCleAuthentification As System.Windows.Forms.Button
    Public WithEvents CmdEMail As System.Windows.Forms.Button
    Public WithEvents _CtrlOnglet_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents TxtCleActivation1 As System.Windows.Forms.TextBox
    Public WithEvents CmdValiderCleActivation As System.Windows.Forms.Button
    Public WithEvents _CtrlOnglet_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents CtrlOnglet As System.Windows.Forms.TabControl

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Licence))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdAccepter = New System.Windows.Forms.Button
        Me.CmdRefuser = New System.Windows.Forms.Button
        Me.TxtEMail = New System.Windows.Forms.TextBox
        Me.TxtClient = New System.Windows.Forms.TextBox
        Me.CmdEMail = New System.Windows.Forms.Button
        Me.TxtCleActivation1 = New System.Windows.Forms.TextBox
        Me.CmdValiderCleActivation = New System.Windows.Forms.Button
        Me.TxtCleActivation2 = New System.Windows.Forms.TextBox
        Me.cmdImporterLicenseKeysPP = New System.Windows.Forms.Button
        Me.LblEMail = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmdCreerCleAuthentification = New System.Windows.Forms.Button
        Me.CtrlOnglet = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.BT_Cancel = New System.Windows.Forms.Button
        Me.BT_Acheter = New System.Windows.Forms.Button
        Me.Achat = New System.Windows.Forms.TextBox
        Me._CtrlOnglet_TabPage0 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtContrat = New System.Windows.Forms.TextBox
        Me._CtrlOnglet_TabPage1 = New System.Windows.Forms.TabPage
        Me.LB_Message = New System.Windows.Forms.Label
        Me.LblInstructions = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtCleAuthentification = New System.Windows.Forms.TextBox
        Me._CtrlOnglet_TabPage2 = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.CHMFile = New System.Windows.Forms.HelpProvider
        Me.CtrlOnglet.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me._CtrlOnglet_TabPage0.SuspendLayout()
        Me._CtrlOnglet_TabPage1.SuspendLayout()
        Me._CtrlOnglet_TabPage2.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdAccepter
        '
        resources.ApplyResources(Me.CmdAccepter, "CmdAccepter")
        Me.CmdAccepter.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAccepter.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.CmdAccepter, resources.GetString("CmdAccepter.Error"))
        Me.CmdAccepter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.CmdAccepter, resources.GetString("CmdAccepter.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CmdAccepter, CType(resources.GetObject("CmdAccepter.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CmdAccepter, resources.GetString("CmdAccepter.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CmdAccepter, CType(resources.GetObject("CmdAccepter.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CmdAccepter, CType(resources.GetObject("CmdAccepter.IconPadding"), Integer))
        Me.CmdAccepter.Name = "CmdAccepter"
        Me.CHMFile.SetShowHelp(Me.CmdAccepter, CType(resources.GetObject("CmdAccepter.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.CmdAccepter, resources.GetString("CmdAccepter.ToolTip"))
        Me.CmdAccepter.UseVisualStyleBackColor = False
        '
        'CmdRefuser
        '
        resources.ApplyResources(Me.CmdRefuser, "CmdRefuser")
        Me.CmdRefuser.BackColor = System.Drawing.SystemColors.Control
        Me.CmdRefuser.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.CmdRefuser, resources.GetString("CmdRefuser.Error"))
        Me.CmdRefuser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.CmdRefuser, resources.GetString("CmdRefuser.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CmdRefuser, CType(resources.GetObject("CmdRefuser.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CmdRefuser, resources.GetString("CmdRefuser.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CmdRefuser, CType(resources.GetObject("CmdRefuser.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CmdRefuser, CType(resources.GetObject("CmdRefuser.IconPadding"), Integer))
        Me.CmdRefuser.Name = "CmdRefuser"
        Me.CHMFile.SetShowHelp(Me.CmdRefuser, CType(resources.GetObject("CmdRefuser.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.CmdRefuser, resources.GetString("CmdRefuser.ToolTip"))
        Me.CmdRefuser.UseVisualStyleBackColor = False
        '
        'TxtEMail
        '
        Me.TxtEMail.AcceptsReturn = True
        resources.ApplyResources(Me.TxtEMail, "TxtEMail")
        Me.TxtEMail.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ErrorProvider1.SetError(Me.TxtEMail, resources.GetString("TxtEMail.Error"))
        Me.TxtEMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CHMFile.SetHelpKeyword(Me.TxtEMail, resources.GetString("TxtEMail.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TxtEMail, CType(resources.GetObject("TxtEMail.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TxtEMail, resources.GetString("TxtEMail.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TxtEMail, CType(resources.GetObject("TxtEMail.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TxtEMail, CType(resources.GetObject("TxtEMail.IconPadding"), Integer))
        Me.TxtEMail.Name = "TxtEMail"
        Me.CHMFile.SetShowHelp(Me.TxtEMail, CType(resources.GetObject("TxtEMail.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.TxtEMail, resources.GetString("TxtEMail.ToolTip"))
        '
        'TxtClient
        '
        Me.TxtClient.AcceptsReturn = True
        resources.ApplyResources(Me.TxtClient, "TxtClient")
        Me.TxtClient.BackColor = System.Drawing.SystemColors.Window
        Me.TxtClient.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ErrorProvider1.SetError(Me.TxtClient, resources.GetString("TxtClient.Error"))
        Me.TxtClient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CHMFile.SetHelpKeyword(Me.TxtClient, resources.GetString("TxtClient.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TxtClient, CType(resources.GetObject("TxtClient.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TxtClient, resources.GetString("TxtClient.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TxtClient, CType(resources.GetObject("TxtClient.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TxtClient, CType(resources.GetObject("TxtClient.IconPadding"), Integer))
        Me.TxtClient.Name = "TxtClient"
        Me.CHMFile.SetShowHelp(Me.TxtClient, CType(resources.GetObject("TxtClient.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.TxtClient, resources.GetString("TxtClient.ToolTip"))
        '
        'CmdEMail
        '
        resources.ApplyResources(Me.CmdEMail, "CmdEMail")
        Me.CmdEMail.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEMail.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.CmdEMail, resources.GetString("CmdEMail.Error"))
        Me.CmdEMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.CmdEMail, resources.GetString("CmdEMail.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CmdEMail, CType(resources.GetObject("CmdEMail.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CmdEMail, resources.GetString("CmdEMail.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CmdEMail, CType(resources.GetObject("CmdEMail.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CmdEMail, CType(resources.GetObject("CmdEMail.IconPadding"), Integer))
        Me.CmdEMail.Name = "CmdEMail"
        Me.CHMFile.SetShowHelp(Me.CmdEMail, CType(resources.GetObject("CmdEMail.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.CmdEMail, resources.GetString("CmdEMail.ToolTip"))
        Me.CmdEMail.UseVisualStyleBackColor = False
        '
        'TxtCleActivation1
        '
        Me.TxtCleActivation1.AcceptsReturn = True
        resources.ApplyResources(Me.TxtCleActivation1, "TxtCleActivation1")
        Me.TxtCleActivation1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCleActivation1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ErrorProvider1.SetError(Me.TxtCleActivation1, resources.GetString("TxtCleActivation1.Error"))
        Me.TxtCleActivation1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CHMFile.SetHelpKeyword(Me.TxtCleActivation1, resources.GetString("TxtCleActivation1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TxtCleActivation1, CType(resources.GetObject("TxtCleActivation1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TxtCleActivation1, resources.GetString("TxtCleActivation1.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TxtCleActivation1, CType(resources.GetObject("TxtCleActivation1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TxtCleActivation1, CType(resources.GetObject("TxtCleActivation1.IconPadding"), Integer))
        Me.TxtCleActivation1.Name = "TxtCleActivation1"
        Me.CHMFile.SetShowHelp(Me.TxtCleActivation1, CType(resources.GetObject("TxtCleActivation1.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.TxtCleActivation1, resources.GetString("TxtCleActivation1.ToolTip"))
        '
        'CmdValiderCleActivation
        '
        resources.ApplyResources(Me.CmdValiderCleActivation, "CmdValiderCleActivation")
        Me.CmdValiderCleActivation.BackColor = System.Drawing.SystemColors.Control
        Me.CmdValiderCleActivation.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.CmdValiderCleActivation, resources.GetString("CmdValiderCleActivation.Error"))
        Me.CmdValiderCleActivation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.CmdValiderCleActivation, resources.GetString("CmdValiderCleActivation.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CmdValiderCleActivation, CType(resources.GetObject("CmdValiderCleActivation.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CmdValiderCleActivation, resources.GetString("CmdValiderCleActivation.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CmdValiderCleActivation, CType(resources.GetObject("CmdValiderCleActivation.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CmdValiderCleActivation, CType(resources.GetObject("CmdValiderCleActivation.IconPadding"), Integer))
        Me.CmdValiderCleActivation.Name = "CmdValiderCleActivation"
        Me.CHMFile.SetShowHelp(Me.CmdValiderCleActivation, CType(resources.GetObject("CmdValiderCleActivation.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.CmdValiderCleActivation, resources.GetString("CmdValiderCleActivation.ToolTip"))
        Me.CmdValiderCleActivation.UseVisualStyleBackColor = False
        '
        'TxtCleActivation2
        '
        Me.TxtCleActivation2.AcceptsReturn = True
        resources.ApplyResources(Me.TxtCleActivation2, "TxtCleActivation2")
        Me.TxtCleActivation2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCleActivation2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ErrorProvider1.SetError(Me.TxtCleActivation2, resources.GetString("TxtCleActivation2.Error"))
        Me.TxtCleActivation2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CHMFile.SetHelpKeyword(Me.TxtCleActivation2, resources.GetString("TxtCleActivation2.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TxtCleActivation2, CType(resources.GetObject("TxtCleActivation2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TxtCleActivation2, resources.GetString("TxtCleActivation2.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TxtCleActivation2, CType(resources.GetObject("TxtCleActivation2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TxtCleActivation2, CType(resources.GetObject("TxtCleActivation2.IconPadding"), Integer))
        Me.TxtCleActivation2.Name = "TxtCleActivation2"
        Me.CHMFile.SetShowHelp(Me.TxtCleActivation2, CType(resources.GetObject("TxtCleActivation2.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.TxtCleActivation2, resources.GetString("TxtCleActivation2.ToolTip"))
        '
        'cmdImporterLicenseKeysPP
        '
        resources.ApplyResources(Me.cmdImporterLicenseKeysPP, "cmdImporterLicenseKeysPP")
        Me.ErrorProvider1.SetError(Me.cmdImporterLicenseKeysPP, resources.GetString("cmdImporterLicenseKeysPP.Error"))
        Me.CHMFile.SetHelpKeyword(Me.cmdImporterLicenseKeysPP, resources.GetString("cmdImporterLicenseKeysPP.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.cmdImporterLicenseKeysPP, CType(resources.GetObject("cmdImporterLicenseKeysPP.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.cmdImporterLicenseKeysPP, resources.GetString("cmdImporterLicenseKeysPP.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.cmdImporterLicenseKeysPP, CType(resources.GetObject("cmdImporterLicenseKeysPP.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.cmdImporterLicenseKeysPP, CType(resources.GetObject("cmdImporterLicenseKeysPP.IconPadding"), Integer))
        Me.cmdImporterLicenseKeysPP.Name = "cmdImporterLicenseKeysPP"
        Me.CHMFile.SetShowHelp(Me.cmdImporterLicenseKeysPP, CType(resources.GetObject("cmdImporterLicenseKeysPP.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.cmdImporterLicenseKeysPP, resources.GetString("cmdImporterLicenseKeysPP.ToolTip"))
        Me.cmdImporterLicenseKeysPP.UseVisualStyleBackColor = True
        '
        'LblEMail
        '
        resources.ApplyResources(Me.LblEMail, "LblEMail")
        Me.LblEMail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEMail.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.LblEMail, resources.GetString("LblEMail.Error"))
        Me.LblEMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.LblEMail, resources.GetString("LblEMail.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LblEMail, CType(resources.GetObject("LblEMail.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LblEMail, resources.GetString("LblEMail.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LblEMail, CType(resources.GetObject("LblEMail.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LblEMail, CType(resources.GetObject("LblEMail.IconPadding"), Integer))
        Me.LblEMail.Name = "LblEMail"
        Me.CHMFile.SetShowHelp(Me.LblEMail, CType(resources.GetObject("LblEMail.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.LblEMail, resources.GetString("LblEMail.ToolTip"))
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.Label4, resources.GetString("Label4.Error"))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.Label4, resources.GetString("Label4.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label4, CType(resources.GetObject("Label4.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label4, resources.GetString("Label4.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label4, CType(resources.GetObject("Label4.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label4, CType(resources.GetObject("Label4.IconPadding"), Integer))
        Me.Label4.Name = "Label4"
        Me.CHMFile.SetShowHelp(Me.Label4, CType(resources.GetObject("Label4.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'CmdCreerCleAuthentification
        '
        resources.ApplyResources(Me.CmdCreerCleAuthentification, "CmdCreerCleAuthentification")
        Me.CmdCreerCleAuthentification.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCreerCleAuthentification.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.CmdCreerCleAuthentification, resources.GetString("CmdCreerCleAuthentification.Error"))
        Me.CmdCreerCleAuthentification.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.CmdCreerCleAuthentification, resources.GetString("CmdCreerCleAuthentification.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CmdCreerCleAuthentification, CType(resources.GetObject("CmdCreerCleAuthentification.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CmdCreerCleAuthentification, resources.GetString("CmdCreerCleAuthentification.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CmdCreerCleAuthentification, CType(resources.GetObject("CmdCreerCleAuthentification.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CmdCreerCleAuthentification, CType(resources.GetObject("CmdCreerCleAuthentification.IconPadding"), Integer))
        Me.CmdCreerCleAuthentification.Name = "CmdCreerCleAuthentification"
        Me.CHMFile.SetShowHelp(Me.CmdCreerCleAuthentification, CType(resources.GetObject("CmdCreerCleAuthentification.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.CmdCreerCleAuthentification, resources.GetString("CmdCreerCleAuthentification.ToolTip"))
        Me.CmdCreerCleAuthentification.UseVisualStyleBackColor = False
        '
        'CtrlOnglet
        '
        resources.ApplyResources(Me.CtrlOnglet, "CtrlOnglet")
        Me.CtrlOnglet.Controls.Add(Me.TabPage1)
        Me.CtrlOnglet.Controls.Add(Me._CtrlOnglet_TabPage0)
        Me.CtrlOnglet.Controls.Add(Me._CtrlOnglet_TabPage1)
        Me.CtrlOnglet.Controls.Add(Me._CtrlOnglet_TabPage2)
        Me.ErrorProvider1.SetError(Me.CtrlOnglet, resources.GetString("CtrlOnglet.Error"))
        Me.CHMFile.SetHelpKeyword(Me.CtrlOnglet, resources.GetString("CtrlOnglet.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.CtrlOnglet, CType(resources.GetObject("CtrlOnglet.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.CtrlOnglet, resources.GetString("CtrlOnglet.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.CtrlOnglet, CType(resources.GetObject("CtrlOnglet.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.CtrlOnglet, CType(resources.GetObject("CtrlOnglet.IconPadding"), Integer))
        Me.CtrlOnglet.Name = "CtrlOnglet"
        Me.CtrlOnglet.SelectedIndex = 2
        Me.CHMFile.SetShowHelp(Me.CtrlOnglet, CType(resources.GetObject("CtrlOnglet.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.CtrlOnglet, resources.GetString("CtrlOnglet.ToolTip"))
        '
        'TabPage1
        '
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Controls.Add(Me.BT_Cancel)
        Me.TabPage1.Controls.Add(Me.BT_Acheter)
        Me.TabPage1.Controls.Add(Me.Achat)
        Me.CHMFile.SetHelpKeyword(Me.TabPage1, resources.GetString("TabPage1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TabPage1, CType(resources.GetObject("TabPage1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TabPage1, resources.GetString("TabPage1.HelpString"))
        Me.TabPage1.Name = "TabPage1"
        Me.CHMFile.SetShowHelp(Me.TabPage1, CType(resources.GetObject("TabPage1.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.TabPage1, resources.GetString("TabPage1.ToolTip"))
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'BT_Cancel
        '
        resources.ApplyResources(Me.BT_Cancel, "BT_Cancel")
        Me.ErrorProvider1.SetError(Me.BT_Cancel, resources.GetString("BT_Cancel.Error"))
        Me.CHMFile.SetHelpKeyword(Me.BT_Cancel, resources.GetString("BT_Cancel.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Cancel, CType(resources.GetObject("BT_Cancel.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.BT_Cancel, resources.GetString("BT_Cancel.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.BT_Cancel, CType(resources.GetObject("BT_Cancel.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.BT_Cancel, CType(resources.GetObject("BT_Cancel.IconPadding"), Integer))
        Me.BT_Cancel.Name = "BT_Cancel"
        Me.CHMFile.SetShowHelp(Me.BT_Cancel, CType(resources.GetObject("BT_Cancel.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.BT_Cancel, resources.GetString("BT_Cancel.ToolTip"))
        Me.BT_Cancel.UseVisualStyleBackColor = True
        '
        'BT_Acheter
        '
        resources.ApplyResources(Me.BT_Acheter, "BT_Acheter")
        Me.ErrorProvider1.SetError(Me.BT_Acheter, resources.GetString("BT_Acheter.Error"))
        Me.CHMFile.SetHelpKeyword(Me.BT_Acheter, resources.GetString("BT_Acheter.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.BT_Acheter, CType(resources.GetObject("BT_Acheter.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.BT_Acheter, resources.GetString("BT_Acheter.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.BT_Acheter, CType(resources.GetObject("BT_Acheter.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.BT_Acheter, CType(resources.GetObject("BT_Acheter.IconPadding"), Integer))
        Me.BT_Acheter.Name = "BT_Acheter"
        Me.CHMFile.SetShowHelp(Me.BT_Acheter, CType(resources.GetObject("BT_Acheter.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.BT_Acheter, resources.GetString("BT_Acheter.ToolTip"))
        Me.BT_Acheter.UseVisualStyleBackColor = True
        '
        'Achat
        '
        resources.ApplyResources(Me.Achat, "Achat")
        Me.Achat.BackColor = System.Drawing.Color.PeachPuff
        Me.ErrorProvider1.SetError(Me.Achat, resources.GetString("Achat.Error"))
        Me.Achat.ForeColor = System.Drawing.Color.Green
        Me.CHMFile.SetHelpKeyword(Me.Achat, resources.GetString("Achat.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Achat, CType(resources.GetObject("Achat.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Achat, resources.GetString("Achat.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Achat, CType(resources.GetObject("Achat.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Achat, CType(resources.GetObject("Achat.IconPadding"), Integer))
        Me.Achat.Name = "Achat"
        Me.Achat.ReadOnly = True
        Me.CHMFile.SetShowHelp(Me.Achat, CType(resources.GetObject("Achat.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.Achat, resources.GetString("Achat.ToolTip"))
        '
        '_CtrlOnglet_TabPage0
        '
        resources.ApplyResources(Me._CtrlOnglet_TabPage0, "_CtrlOnglet_TabPage0")
        Me._CtrlOnglet_TabPage0.Controls.Add(Me.Label1)
        Me._CtrlOnglet_TabPage0.Controls.Add(Me.TxtContrat)
        Me._CtrlOnglet_TabPage0.Controls.Add(Me.CmdAccepter)
        Me._CtrlOnglet_TabPage0.Controls.Add(Me.CmdRefuser)
        Me.CHMFile.SetHelpKeyword(Me._CtrlOnglet_TabPage0, resources.GetString("_CtrlOnglet_TabPage0.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me._CtrlOnglet_TabPage0, CType(resources.GetObject("_CtrlOnglet_TabPage0.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me._CtrlOnglet_TabPage0, resources.GetString("_CtrlOnglet_TabPage0.HelpString"))
        Me._CtrlOnglet_TabPage0.Name = "_CtrlOnglet_TabPage0"
        Me.CHMFile.SetShowHelp(Me._CtrlOnglet_TabPage0, CType(resources.GetObject("_CtrlOnglet_TabPage0.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me._CtrlOnglet_TabPage0, resources.GetString("_CtrlOnglet_TabPage0.ToolTip"))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.Label1, resources.GetString("Label1.Error"))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.Label1, resources.GetString("Label1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label1, CType(resources.GetObject("Label1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label1, resources.GetString("Label1.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label1, CType(resources.GetObject("Label1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label1, CType(resources.GetObject("Label1.IconPadding"), Integer))
        Me.Label1.Name = "Label1"
        Me.CHMFile.SetShowHelp(Me.Label1, CType(resources.GetObject("Label1.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'TxtContrat
        '
        Me.TxtContrat.AcceptsReturn = True
        resources.ApplyResources(Me.TxtContrat, "TxtContrat")
        Me.TxtContrat.BackColor = System.Drawing.SystemColors.Window
        Me.TxtContrat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ErrorProvider1.SetError(Me.TxtContrat, resources.GetString("TxtContrat.Error"))
        Me.TxtContrat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CHMFile.SetHelpKeyword(Me.TxtContrat, resources.GetString("TxtContrat.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TxtContrat, CType(resources.GetObject("TxtContrat.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TxtContrat, resources.GetString("TxtContrat.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TxtContrat, CType(resources.GetObject("TxtContrat.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TxtContrat, CType(resources.GetObject("TxtContrat.IconPadding"), Integer))
        Me.TxtContrat.Name = "TxtContrat"
        Me.TxtContrat.ReadOnly = True
        Me.CHMFile.SetShowHelp(Me.TxtContrat, CType(resources.GetObject("TxtContrat.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.TxtContrat, resources.GetString("TxtContrat.ToolTip"))
        '
        '_CtrlOnglet_TabPage1
        '
        resources.ApplyResources(Me._CtrlOnglet_TabPage1, "_CtrlOnglet_TabPage1")
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.LB_Message)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.LblInstructions)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.LblEMail)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.Label4)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.Label5)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.TxtEMail)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.TxtClient)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.TxtCleAuthentification)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.CmdCreerCleAuthentification)
        Me._CtrlOnglet_TabPage1.Controls.Add(Me.CmdEMail)
        Me.CHMFile.SetHelpKeyword(Me._CtrlOnglet_TabPage1, resources.GetString("_CtrlOnglet_TabPage1.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me._CtrlOnglet_TabPage1, CType(resources.GetObject("_CtrlOnglet_TabPage1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me._CtrlOnglet_TabPage1, resources.GetString("_CtrlOnglet_TabPage1.HelpString"))
        Me._CtrlOnglet_TabPage1.Name = "_CtrlOnglet_TabPage1"
        Me.CHMFile.SetShowHelp(Me._CtrlOnglet_TabPage1, CType(resources.GetObject("_CtrlOnglet_TabPage1.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me._CtrlOnglet_TabPage1, resources.GetString("_CtrlOnglet_TabPage1.ToolTip"))
        '
        'LB_Message
        '
        resources.ApplyResources(Me.LB_Message, "LB_Message")
        Me.ErrorProvider1.SetError(Me.LB_Message, resources.GetString("LB_Message.Error"))
        Me.CHMFile.SetHelpKeyword(Me.LB_Message, resources.GetString("LB_Message.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LB_Message, CType(resources.GetObject("LB_Message.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LB_Message, resources.GetString("LB_Message.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LB_Message, CType(resources.GetObject("LB_Message.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LB_Message, CType(resources.GetObject("LB_Message.IconPadding"), Integer))
        Me.LB_Message.Name = "LB_Message"
        Me.CHMFile.SetShowHelp(Me.LB_Message, CType(resources.GetObject("LB_Message.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.LB_Message, resources.GetString("LB_Message.ToolTip"))
        '
        'LblInstructions
        '
        resources.ApplyResources(Me.LblInstructions, "LblInstructions")
        Me.LblInstructions.BackColor = System.Drawing.SystemColors.Control
        Me.LblInstructions.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.LblInstructions, resources.GetString("LblInstructions.Error"))
        Me.LblInstructions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.LblInstructions, resources.GetString("LblInstructions.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.LblInstructions, CType(resources.GetObject("LblInstructions.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.LblInstructions, resources.GetString("LblInstructions.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.LblInstructions, CType(resources.GetObject("LblInstructions.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.LblInstructions, CType(resources.GetObject("LblInstructions.IconPadding"), Integer))
        Me.LblInstructions.Name = "LblInstructions"
        Me.CHMFile.SetShowHelp(Me.LblInstructions, CType(resources.GetObject("LblInstructions.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.LblInstructions, resources.GetString("LblInstructions.ToolTip"))
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.Label5, resources.GetString("Label5.Error"))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.Label5, resources.GetString("Label5.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label5, CType(resources.GetObject("Label5.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label5, resources.GetString("Label5.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label5, CType(resources.GetObject("Label5.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label5, CType(resources.GetObject("Label5.IconPadding"), Integer))
        Me.Label5.Name = "Label5"
        Me.CHMFile.SetShowHelp(Me.Label5, CType(resources.GetObject("Label5.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'TxtCleAuthentification
        '
        Me.TxtCleAuthentification.AcceptsReturn = True
        resources.ApplyResources(Me.TxtCleAuthentification, "TxtCleAuthentification")
        Me.TxtCleAuthentification.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCleAuthentification.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ErrorProvider1.SetError(Me.TxtCleAuthentification, resources.GetString("TxtCleAuthentification.Error"))
        Me.TxtCleAuthentification.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CHMFile.SetHelpKeyword(Me.TxtCleAuthentification, resources.GetString("TxtCleAuthentification.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TxtCleAuthentification, CType(resources.GetObject("TxtCleAuthentification.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.TxtCleAuthentification, resources.GetString("TxtCleAuthentification.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.TxtCleAuthentification, CType(resources.GetObject("TxtCleAuthentification.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.TxtCleAuthentification, CType(resources.GetObject("TxtCleAuthentification.IconPadding"), Integer))
        Me.TxtCleAuthentification.Name = "TxtCleAuthentification"
        Me.TxtCleAuthentification.ReadOnly = True
        Me.CHMFile.SetShowHelp(Me.TxtCleAuthentification, CType(resources.GetObject("TxtCleAuthentification.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.TxtCleAuthentification, resources.GetString("TxtCleAuthentification.ToolTip"))
        '
        '_CtrlOnglet_TabPage2
        '
        resources.ApplyResources(Me._CtrlOnglet_TabPage2, "_CtrlOnglet_TabPage2")
        Me._CtrlOnglet_TabPage2.Controls.Add(Me.cmdImporterLicenseKeysPP)
        Me._CtrlOnglet_TabPage2.Controls.Add(Me.Label2)
        Me._CtrlOnglet_TabPage2.Controls.Add(Me.TxtCleActivation2)
        Me._CtrlOnglet_TabPage2.Controls.Add(Me.Label6)
        Me._CtrlOnglet_TabPage2.Controls.Add(Me.TxtCleActivation1)
        Me._CtrlOnglet_TabPage2.Controls.Add(Me.CmdValiderCleActivation)
        Me.CHMFile.SetHelpKeyword(Me._CtrlOnglet_TabPage2, resources.GetString("_CtrlOnglet_TabPage2.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me._CtrlOnglet_TabPage2, CType(resources.GetObject("_CtrlOnglet_TabPage2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me._CtrlOnglet_TabPage2, resources.GetString("_CtrlOnglet_TabPage2.HelpString"))
        Me._CtrlOnglet_TabPage2.Name = "_CtrlOnglet_TabPage2"
        Me.CHMFile.SetShowHelp(Me._CtrlOnglet_TabPage2, CType(resources.GetObject("_CtrlOnglet_TabPage2.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me._CtrlOnglet_TabPage2, resources.GetString("_CtrlOnglet_TabPage2.ToolTip"))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.Label2, resources.GetString("Label2.Error"))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.Label2, resources.GetString("Label2.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label2, CType(resources.GetObject("Label2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label2, resources.GetString("Label2.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label2, CType(resources.GetObject("Label2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label2, CType(resources.GetObject("Label2.IconPadding"), Integer))
        Me.Label2.Name = "Label2"
        Me.CHMFile.SetShowHelp(Me.Label2, CType(resources.GetObject("Label2.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ErrorProvider1.SetError(Me.Label6, resources.GetString("Label6.Error"))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CHMFile.SetHelpKeyword(Me.Label6, resources.GetString("Label6.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Label6, CType(resources.GetObject("Label6.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me.Label6, resources.GetString("Label6.HelpString"))
        Me.ErrorProvider1.SetIconAlignment(Me.Label6, CType(resources.GetObject("Label6.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorProvider1.SetIconPadding(Me.Label6, CType(resources.GetObject("Label6.IconPadding"), Integer))
        Me.Label6.Name = "Label6"
        Me.CHMFile.SetShowHelp(Me.Label6, CType(resources.GetObject("Label6.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        resources.ApplyResources(Me.ErrorProvider1, "ErrorProvider1")
        '
        'CHMFile
        '
        resources.ApplyResources(Me.CHMFile, "CHMFile")
        '
        'Form_Licence
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.CtrlOnglet)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.CHMFile.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.CHMFile.SetHelpString(Me, resources.GetString("$this.HelpString"))
        Me.Name = "Form_Licence"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.CtrlOnglet.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me._CtrlOnglet_TabPage0.ResumeLayout(False)
        Me._CtrlOnglet_TabPage0.PerformLayout()
        Me._CtrlOnglet_TabPage1.ResumeLayout(False)
        Me._CtrlOnglet_TabPage1.PerformLayout()
        Me._CtrlOnglet_TabPage2.ResumeLayout(False)
        Me._CtrlOnglet_TabPage2.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents TxtCleActivation2 As System.Windows.Forms.TextBox

    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmdImporterLicenseKeysPP As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Achat As System.Windows.Forms.TextBox
    Friend WithEvents BT_Cancel As System.Windows.Forms.Button
    Friend WithEvents BT_Acheter As System.Windows.Forms.Button
    Friend WithEvents TxtContrat As System.Windows.Forms.TextBox
    Friend WithEvents CHMFile As System.Windows.Forms.HelpProvider
    Friend WithEvents LB_Message As System.Windows.Forms.Label

End Class
