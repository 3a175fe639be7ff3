<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FORM_Region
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FORM_Region))
        Me.TXT_Region = New System.Windows.Forms.TextBox()
        Me.LB_Region = New System.Windows.Forms.Label()
        Me.BT_Annuler = New System.Windows.Forms.Button()
        Me.BT_OK = New System.Windows.Forms.Button()
        Me.CaveDataSet = New Obvenix.CaveDataSet()
        Me.ta_Regions = New Obvenix.CaveDataSetTableAdapters.ta_Regions()
        Me.TXT_Pays = New System.Windows.Forms.TextBox()
        Me.LB_Pays = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TXT_Region
        '
        resources.ApplyResources(Me.TXT_Region, "TXT_Region")
        Me.TXT_Region.Name = "TXT_Region"
        '
        'LB_Region
        '
        resources.ApplyResources(Me.LB_Region, "LB_Region")
        Me.LB_Region.Name = "LB_Region"
        '
        'BT_Annuler
        '
        resources.ApplyResources(Me.BT_Annuler, "BT_Annuler")
        Me.BT_Annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BT_Annuler.Name = "BT_Annuler"
        Me.BT_Annuler.UseVisualStyleBackColor = True
        '
        'BT_OK
        '
        resources.ApplyResources(Me.BT_OK, "BT_OK")
        Me.BT_OK.Name = "BT_OK"
        Me.BT_OK.UseVisualStyleBackColor = True
        '
        'CaveDataSet
        '
        Me.CaveDataSet.DataSetName = "CaveDataSet"
        Me.CaveDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ta_Regions
        '
        Me.ta_Regions.ClearBeforeFill = True
        '
        'TXT_Pays
        '
        resources.ApplyResources(Me.TXT_Pays, "TXT_Pays")
        Me.TXT_Pays.Name = "TXT_Pays"
        '
        'LB_Pays
        '
        resources.ApplyResources(Me.LB_Pays, "LB_Pays")
        Me.LB_Pays.Name = "LB_Pays"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Name = "Label1"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.BT_OK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BT_Annuler, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FORM_Region
        '
        Me.AcceptButton = Me.BT_OK
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BT_Annuler
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXT_Pays)
        Me.Controls.Add(Me.LB_Pays)
        Me.Controls.Add(Me.TXT_Region)
        Me.Controls.Add(Me.LB_Region)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FORM_Region"
        Me.ShowInTaskbar = False
        CType(Me.CaveDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TXT_Region As System.Windows.Forms.TextBox
    Friend WithEvents LB_Region As System.Windows.Forms.Label
    Friend WithEvents BT_Annuler As System.Windows.Forms.Button
    Friend WithEvents BT_OK As System.Windows.Forms.Button
    Friend WithEvents CaveDataSet As Obvenix.CaveDataSet
    Friend WithEvents ta_Regions As Obvenix.CaveDataSetTableAdapters.ta_Regions
    Friend WithEvents TXT_Pays As System.Windows.Forms.TextBox
    Friend WithEvents LB_Pays As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
