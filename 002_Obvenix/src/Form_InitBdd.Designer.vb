<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_InitBdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_InitBdd))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Quit_Button = New System.Windows.Forms.Button()
        Me.GB_init = New System.Windows.Forms.GroupBox()
        Me.RB_Open = New System.Windows.Forms.RadioButton()
        Me.RB_Create = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT_Path = New System.Windows.Forms.TextBox()
        Me.BT_Path = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CHMFile = New System.Windows.Forms.HelpProvider()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GB_init.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Quit_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.CHMFile.SetShowHelp(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.ShowHelp"), Boolean))
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.CHMFile.SetHelpKeyword(Me.OK_Button, resources.GetString("OK_Button.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.OK_Button, CType(resources.GetObject("OK_Button.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.OK_Button.Name = "OK_Button"
        Me.CHMFile.SetShowHelp(Me.OK_Button, CType(resources.GetObject("OK_Button.ShowHelp"), Boolean))
        '
        'Quit_Button
        '
        resources.ApplyResources(Me.Quit_Button, "Quit_Button")
        Me.Quit_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CHMFile.SetHelpKeyword(Me.Quit_Button, resources.GetString("Quit_Button.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.Quit_Button, CType(resources.GetObject("Quit_Button.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.Quit_Button.Name = "Quit_Button"
        Me.CHMFile.SetShowHelp(Me.Quit_Button, CType(resources.GetObject("Quit_Button.ShowHelp"), Boolean))
        '
        'GB_init
        '
        Me.GB_init.Controls.Add(Me.RB_Open)
        Me.GB_init.Controls.Add(Me.RB_Create)
        resources.ApplyResources(Me.GB_init, "GB_init")
        Me.GB_init.Name = "GB_init"
        Me.CHMFile.SetShowHelp(Me.GB_init, CType(resources.GetObject("GB_init.ShowHelp"), Boolean))
        Me.GB_init.TabStop = False
        '
        'RB_Open
        '
        resources.ApplyResources(Me.RB_Open, "RB_Open")
        Me.CHMFile.SetHelpKeyword(Me.RB_Open, resources.GetString("RB_Open.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.RB_Open, CType(resources.GetObject("RB_Open.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.RB_Open.Name = "RB_Open"
        Me.CHMFile.SetShowHelp(Me.RB_Open, CType(resources.GetObject("RB_Open.ShowHelp"), Boolean))
        Me.RB_Open.UseVisualStyleBackColor = True
        '
        'RB_Create
        '
        resources.ApplyResources(Me.RB_Create, "RB_Create")
        Me.RB_Create.Checked = True
        Me.CHMFile.SetHelpKeyword(Me.RB_Create, resources.GetString("RB_Create.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.RB_Create, CType(resources.GetObject("RB_Create.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.RB_Create.Name = "RB_Create"
        Me.CHMFile.SetShowHelp(Me.RB_Create, CType(resources.GetObject("RB_Create.ShowHelp"), Boolean))
        Me.RB_Create.TabStop = True
        Me.RB_Create.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.CHMFile.SetShowHelp(Me.Label1, CType(resources.GetObject("Label1.ShowHelp"), Boolean))
        '
        'TXT_Path
        '
        resources.ApplyResources(Me.TXT_Path, "TXT_Path")
        Me.CHMFile.SetHelpKeyword(Me.TXT_Path, resources.GetString("TXT_Path.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me.TXT_Path, CType(resources.GetObject("TXT_Path.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.TXT_Path.Name = "TXT_Path"
        Me.CHMFile.SetShowHelp(Me.TXT_Path, CType(resources.GetObject("TXT_Path.ShowHelp"), Boolean))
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
        'FolderBrowserDialog
        '
        resources.ApplyResources(Me.FolderBrowserDialog, "FolderBrowserDialog")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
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
        'Form_InitBdd
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Quit_Button
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BT_Path)
        Me.Controls.Add(Me.TXT_Path)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GB_init)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.CHMFile.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.CHMFile.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_InitBdd"
        Me.CHMFile.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GB_init.ResumeLayout(False)
        Me.GB_init.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Quit_Button As System.Windows.Forms.Button
    Friend WithEvents GB_init As System.Windows.Forms.GroupBox
    Friend WithEvents RB_Open As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Create As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT_Path As System.Windows.Forms.TextBox
    Friend WithEvents BT_Path As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CHMFile As System.Windows.Forms.HelpProvider
End Class
