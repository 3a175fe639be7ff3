Option Compare Text
Option Explicit On
Option Strict On
Module modConstantes

    ''' <summary>
    ''' File name only, with no folder; it matches the file named in the BacchDataConnectionString
    ''' default setting.
    ''' </summary>
    Public Const DB_CURRENT As String = "BacchData.db"

    ' nom du fichier XML
    Public Const XML_FILENAME As String = "BacchSetting.xml"

    ' version de la base de données
    Public Const VERSION_BDD As Integer = 6

    ' Nom du logiciel
    Public Const SOFT_NAME As String = "Obvenix"

    ' nom du fichier temporaire pour la restauration de la base de données
    Public Const DB_TEMPFILENAME As String = "Bacch_temp.db"

    ' adresse web pour vérifier la version
    Public Const URL_CHECK_VERSION As String = "http://www.cellar-app.example/download/lastversion.php"

    ' adresse de téléchargement de la dernière version
    ' il faut ajouter à la fin le numéro de la dernière version
    Public Const URL_DOWNLOAD As String = "http://www.cellar-app.example/download/downloadsilent.php?vers="

    ' adresse du site personnel
    Public Const URL_WEB As String = "http://www.cellar-app.example"

    ' adresse du site Forum
    Public Const URL_FORUM As String = "http://www.cellar-app.example/forum"

    ' adresse de la page de paiement paypal
    Public Const URL_PAYPAL As String = "https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID"

    ' fichier où on logue les mesures de perfo
    Public Const LOG_PERFO_FILENAME As String = "log_perfo.txt"

    ' indique si les erreurs sont tracées ou non
    Public Const bTrapErr As Boolean = False

    ''' <summary>
    ''' Holds a single double-quote character: VB escapes a quote inside a literal by doubling it,
    ''' so four quotes give a one-character string.
    ''' </summary>
    Public Const sGm As String = """"
    ''' <summary>
    ''' Two characters, a colon then a space; the trailing space is part of the separator.
    ''' </summary>
    Public Const sSepar As String = ": "

    Public Const sChampLogiciel As String = "Logiciel"

    Public Const sChampClient As String = "Client"
    Public Const sChampCourrielClient As String = "ClientMail"
    Public Const sChampCleAuthentification As String = "AuthentificationID"
    ''' <summary>
    ''' These two names contain an accented letter and spaces, so they must be kept character for
    ''' character.
    ''' </summary>
    Public Const sChampCleActivation1 As String = "Clé activation 1"
    Public Const sChampCleActivation2 As String = "Clé activation 2"

    ' windows variables
    Public glb_bLicenceVerifiee As Boolean = False

    Public Const sVendeurDef As String = "Obvenix-Ventes"
    Public Const sURL As String = "http://www.cellar-app.example/contact/cfg-contactform-4/inc/form-validation.php"

End Module
