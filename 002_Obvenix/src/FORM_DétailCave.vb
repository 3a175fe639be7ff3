Imports Util

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer


    Friend WithEvents Pays2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Région2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Appellation2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Domaine2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuvee2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cepages2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Millesime2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mets2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Guests2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rating2 As CustomWinFormControls.DataGridViewStarRateColumn
    Friend WithEvents Accord2 As CustomWinFormControls.DataGridViewStarRateColumn
    Friend WithEvents N_ref2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N_vin2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents N_consom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NachatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NrefDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn


    ''' <summary>
    ''' Win32 LockWindowUpdate stops the given window from repainting until it is called again with
    ''' IntPtr.Zero. Every lock must be paired with that unlock call, including when an exception is
    ''' thrown, or the window stays frozen on screen. Only one window in the whole system can be
    ''' locked at a time. If another window already holds the lock, the call returns False and
    ''' nothing is frozen.
    ''' </summary>
    Friend Declare Function LockWindowUpdate Lib "user32.dll" (ByVal hWndLock As IntPtr) As Boolean

    'Critères du filtre de la liste du Contenu de la Cave.
    'Critères du filtre de la liste de l'historique de dégustation.

    'Paramètre des Chart des 2 Tabpages

    'Filtre par défaut
    Private Const DEFAULT_CRITERE As String = "QuantiteDetenue<>0"

    'Variable permettant de différencier l'exécution du code au Load du Formulaire, de l'exécution lors des réaffichages du formulaire.

    'Capteur de réinit du formulaire

#Region "Capteurs"
    'Capteur permettant de vérifier si on est en ajout ou non dans la liste des dégustations.
    'Capteur permettant de vérifier si on est en ajout ou non dans la liste des achats.
    'Capteur permettant de vérifier si l'utilisation a saisi un point ou une virgule dans la case Qté Consommée.
    'Capteur de 'maintien' de la valeur de la Qté Consommée lors de l'affichage d'un formulaire de consultation de la base.
    Private _QtéConsomméeBeforeChange As Integer
#End Region

    'Objet permettant de gérer l'affichage d modification des labels de titre des graphique.
    Private _LabelTitreGraphique As LabelTitreGraphique

End Class
