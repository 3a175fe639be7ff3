Imports System.Data.SQLite
Imports System.Globalization

''' <summary>
''' Chaque dialogue s'ouvre comme le fait son gestionnaire (constructeur, Tag ou titre, Show au lieu
''' de ShowDialog) sur une base vierge garnie d'un vin et d'une référence, et porte un de ses textes
''' de ressources en français et en anglais.
''' </summary>
Public Class DialogsTests
    Implements IDisposable

    ''' <summary>
    ''' A per-instance folder holds the settings file, the database and the backup path, and Dispose
    ''' removes all of it.
    ''' </summary>
    Private ReadOnly sDossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "DialogsTests-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The settings path and the UI culture are shared beyond this test, so their previous values
    ''' are captured here and restored in Dispose.
    ''' </summary>
    Private ReadOnly sXMLAvant As String = Obvenix.Init.XMLfullpath
    Private ReadOnly CultureAvant As CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture

    Public Sub New()
        IO.Directory.CreateDirectory(sDossier)
        ' The settings path is redirected before any dialog is built, so the dialogs read the file
        ' written on the next line.
        Obvenix.Init.XMLfullpath = IO.Path.Combine(sDossier, "BacchSetting.xml")
        ' The settings point both the database folder and the backup path at the temporary folder.
        IO.File.WriteAllText(Obvenix.Init.XMLfullpath, "<Settings><DBfolder>" & sDossier & "</DBfolder>" &
            "<Backup><IsPeriodicBackup>True</IsPeriodicBackup><BackupFrequency>1</BackupFrequency><IsDeleteOldBackup>True</IsDeleteOldBackup>" &
            "<BackupMaxOldness>30</BackupMaxOldness><BackupPath>" & sDossier & "</BackupPath></Backup><Network><HasProxy>False</HasProxy></Network>" &
            "<Display><Currency>€</Currency><FullScreenDisplay>False</FullScreenDisplay></Display>" &
            "<Maintenance><IsAutomaticUpdate>False</IsAutomaticUpdate><IsLogPerfo>False</IsLogPerfo></Maintenance></Settings>")
        Dim sBase As String = IO.Path.Combine(sDossier, "BacchData.db")
        ' The database is created from the initial image embedded in the resources, and then the
        ' global connection string is pointed at that copy.
        IO.File.WriteAllBytes(sBase, Obvenix.My.Resources.Resources.ObvenixDataInit)
        Obvenix.Init.strDatabaseCon = "Data source = """ & sBase & """"
        ' One command text carries both INSERTs and they run in order. The reference uses vin 1,
        ' which the first INSERT creates, and region, colour and format values taken from the
        ' initial database.
        Using cn As New SQLiteConnection(Obvenix.Init.strDatabaseCon),
              cmd As New SQLiteCommand("INSERT INTO t_Vins (N_pays, Domaine, Proprio, Complements) VALUES (1, 'Domaine A', '', '');
                                        INSERT INTO t_References (N_vin, N_region, N_couleur, Format) VALUES (1, 3, 6, 'Bouteille 75 cl')", cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Global state is restored before the folder is deleted.
        Obvenix.Init.XMLfullpath = sXMLAvant
        Threading.Thread.CurrentThread.CurrentUICulture = CultureAvant
        ' Pooled SQLite connections can hold the database file open, so the pools are cleared
        ' before the delete.
        SQLiteConnection.ClearAllPools()
        IO.Directory.Delete(sDossier, True)
    End Sub

    ''' <summary>
    ''' Les textes du dialogue et de ses contrôles, titres des colonnes de grille compris.
    ''' </summary>
    Private Shared Function Textes(c As Control) As IEnumerable(Of String)
        ' The result starts with the control's own text, adds the column headers when the control
        ' is a DataGridView, and then recurses depth-first into the child controls. A string in
        ' any nested control or grid header is therefore found.
        Dim l As New List(Of String) From {c.Text}
        If TypeOf c Is DataGridView Then l.AddRange(CType(c, DataGridView).Columns.Cast(Of DataGridViewColumn).Select(Function(col) col.HeaderText))
        For Each enfant As Control In c.Controls
            l.AddRange(Textes(enfant))
        Next
        Return l
    End Function

    ''' <summary>
    ''' Each dialog is run once in fr-FR and once in en-US, and each case expects one of its
    ''' localized strings.
    ''' </summary>
    <Theory>
    <InlineData("FORM_Vin", "fr-FR", "Fermer")>
    <InlineData("FORM_Vin", "en-US", "Close")>
    <InlineData("FORM_Référence", "fr-FR", "Millésime")>
    <InlineData("FORM_Référence", "en-US", "Vintage")>
    <InlineData("FORM_Achat", "fr-FR", "Date d'achat")>
    <InlineData("FORM_Achat", "en-US", "Purchase date")>
    <InlineData("FORM_Region", "fr-FR", "Pays")>
    <InlineData("FORM_Region", "en-US", "Country")>
    <InlineData("FORM_Appellation", "fr-FR", "Région")>
    <InlineData("FORM_Appellation", "en-US", "Region")>
    <InlineData("Form_Pref", "fr-FR", "Sauvegarde")>
    <InlineData("Form_Pref", "en-US", "Backup")>
    <InlineData("Form_Licence", "fr-FR", "Contrat")>
    <InlineData("Form_Licence", "en-US", "Agreement")>
    <InlineData("AboutBox", "fr-FR", "À propos de Obvenix")>
    <InlineData("AboutBox", "en-US", "About Obvenix")>
    <InlineData("Form_IsDBempty", "fr-FR", "Ajouter un vin")>
    <InlineData("Form_IsDBempty", "en-US", "Add a wine")>
    <InlineData("Form_Update", "fr-FR", "Votre version :")>
    <InlineData("Form_Update", "en-US", "Your version:")>
    <InlineData("DétailChartContenu", "fr-FR", "Qté")>
    <InlineData("DétailChartContenu", "en-US", "Qty")>
    <InlineData("DétailChartDegust", "fr-FR", "Invités")>
    <InlineData("DétailChartDegust", "en-US", "Guests")>
    Public Sub Dialogue_SOuvreAvecSesTextes(sDialogue As String, sCulture As String, sTexte As String)
        ' The culture is set before the form is constructed, because a localized form loads its
        ' resource strings for the current UI culture while it initializes.
        Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo(sCulture)
        Dim fm As Form
        ' Each case sets Tag, Text, a filter or a text box the way the handler named in its
        ' trailing comment does before that handler shows the dialog.
        Select Case sDialogue
            Case "FORM_Vin" : fm = New Obvenix.FORM_Vin With {.Tag = "AddVin"}          ' TSI_AjouterVin_Click
            Case "FORM_Référence" : fm = New Obvenix.FORM_Référence With {.Tag = "N_vin=1"} ' FORM_Vin.BT_OK_Click
            Case "FORM_Achat" : fm = New Obvenix.FORM_Achat With {.Tag = 1}             ' FORM_Référence.BT_OK_Click
            Case "FORM_Region"                                                          ' BT_AjouterRégion_Click
                Dim r As New Obvenix.FORM_Region With {.Tag = "AddRegion"}
                r.TXT_Pays.Text = "France"
                fm = r
            Case "FORM_Appellation"                                                     ' BT_AjouterAppellation_Click
                Dim a As New Obvenix.FORM_Appellation With {.Tag = "AddAppellation"}
                a.TXT_Region.Text = "Bordeaux"
                fm = a
            Case "Form_Pref" : fm = New Obvenix.Form_Pref
            Case "Form_Licence" : fm = New Obvenix.Form_Licence
            Case "AboutBox" : fm = New Obvenix.AboutBox
            Case "Form_IsDBempty" : fm = New Obvenix.Form_IsDBempty
            Case "Form_Update" : fm = New Obvenix.Form_Update With {.Tag = "9.9.9"}     ' DownloadVersionAndInstall
            Case "DétailChartContenu"                                                   ' Chart_Contenu_MouseDoubleClick
                Dim d As New Obvenix.DétailChartContenu With {.Text = "Pays France"}
                d.bs_CaveListeContenu.Filter = "Pays= 'France' AND QuantiteDetenue<>0"
                fm = d
            Case Else                                                                   ' Chart_Degust_MouseDoubleClick
                Dim d As New Obvenix.DétailChartDegust With {.Text = "Pays France"}
                d.bs_ListeDegust.Filter = "Pays='France'"
                fm = d
        End Select
        ' Show is used instead of ShowDialog so the test does not block. DoEvents processes
        ' pending messages before the texts are read, and Finally disposes the form even when the
        ' assertion fails.
        Try
            fm.Show()
            Application.DoEvents()
            Assert.Contains(sTexte, Textes(fm))
        Finally
            fm.Dispose()
        End Try
    End Sub

End Class
