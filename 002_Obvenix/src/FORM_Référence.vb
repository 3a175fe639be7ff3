Option Compare Text
Imports System.Data.SQLite
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FORM_Référence
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NrefDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CepageDataGridViewComboBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TauxCepDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "VARIABLE"

    ''' <summary>
    ''' This stays Nothing until it is explicitly assigned, so any lookup through it before then
    ''' raises a NullReferenceException.
    ''' </summary>
    Dim RM As System.Resources.ResourceManager = Nothing

    ''' <summary>
    ''' These counters and indexes start at zero when the form is created. They are Long like the
    ''' N_region / N_appellation columns: Mono's ListControl.SelectedValue only finds a value of the
    ''' same type.
    ''' </summary>
    Dim iRegion, iAppellation As Long
    Dim iSelectedRegion, iSelectedAppellation As Long


    ''' <summary>
    ''' This flag starts False for every new instance of the form.
    ''' </summary>
    Private _IsNewCepage As Boolean = False

#End Region

#Region "CONSTRUCTEUR DE LA FORM"


    ''' <summary>
    ''' InitializeComponent must run before anything touches a control, because every WithEvents
    ''' field below stays Nothing until then.
    ''' </summary>
    Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        ' Only BT_Annuler_Click sets the result: Mono closes a modal form as soon as the button
        ' sets it, which would hide the confirmation the handler shows first.
        BT_Annuler.DialogResult = DialogResult.None
        CepageDataGridViewComboBoxColumn.CellTemplate = New CepageCell With {.DataSource = bs_Cepages, .DisplayMember = "Cepage", .ValueMember = "N_cep"}

    End Sub

#End Region

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class release the form's window handle and controls
        ' even if disposing the component container throws.
        Try
            ' Components are disposed only on an explicit Dispose, not from the finalizer. The
            ' container can be Nothing when the designer registered no component that needs it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This must run last so the base form can finish its own cleanup after the designer
            ' components are gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
