' Option Compare Text makes string comparisons in this file ignore case. The code declares the
' form's shared state: criteria and chart parameter arrays, mode flags, a resource manager for
' translated text and a license manager. The constructor builds the designer controls, and Dispose
' releases them before the base form.
Option Compare Text

Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

#Region "Déclaration des constantes et des variables"

#Region "Critère dans CaveListeContenu"
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds six entries, indices 0 to 5.
    ''' </summary>
    Private CritèresCaveListeContenu(5) As String
#End Region

#Region "Critères dans ListeDegust"
    Private CritèresListeDegust(3) As String
#End Region

#Region "Chart"
    ''' <summary>
    ''' WithEvents lets handlers bind to this chart with Handles clauses.
    ''' </summary>
    Private WithEvents Chart_Degust As New DataVisualization.Charting.Chart
    Private ParamètresChartContenu(1) As String
    Private ParamètresChartDegust(3) As String
#End Region

#Region "Initialisation du Form"
    Private _init As Boolean = True
#End Region

#Region "Réinitialisation du Form"
    Private _Reinit As Boolean = False
#End Region

#Region "Ajout ou modification d'une dégustation"
    Private _IsNewDegust As Boolean = False
#End Region

#Region "Ajout d'un achat"
    Private _IsNewAchat As Boolean = False
#End Region

#Region "Alerte décimal Regex"
    Private _IsDecimalPressed As Boolean = False
#End Region

#Region "Traduction"
    ''' <summary>
    ''' Resources are looked up under the product name plus ".Lang" in this form's assembly.
    ''' </summary>
    Private RM As New Resources.ResourceManager(Application.ProductName & ".Lang", GetType(FORM_DétailCave).Assembly)
#End Region

#Region "Gestion des licences"
    Private LM As New LicenseManager
#End Region

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this runs in Finally, the base form is disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
