Imports System.Data.SQLite
Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Onglet Statistiques de la fiche principale, créée et chargée comme par Init.Main (Init.f) sur
''' une base vierge garnie de trois références, sans être affichée. An = année en cours.
''' Réf. 1 : France, Bordeaux, Rouge 2015, 15 bouteilles à 27 ; bues 2 en An-2 et 1 le 1er janvier.
''' Réf. 2 : France, Loire, Blanc sans millésime, 4 à 12,5 ; bues 2 le 31 décembre An-1.
''' Réf. 3 : Italie sans région, Rouge 2018, 8 à 9,9, cépage Cabernet Franc ; bues 4 en An-1.
''' </summary>
Public Class StatisticsJobsTests
    Implements IDisposable

    Private ReadOnly sDossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "StatisticsJobsTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly sXMLAvant As String = Obvenix.Init.XMLfullpath
    Private ReadOnly CultureAvant As CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
    Private ReadOnly An As Integer = Today.Year
    Private f As Obvenix.FORM_DétailCave

    Public Sub New()
        IO.Directory.CreateDirectory(sDossier)
        Obvenix.Init.XMLfullpath = IO.Path.Combine(sDossier, "BacchSetting.xml")
        IO.File.WriteAllText(Obvenix.Init.XMLfullpath, "<Settings><DBfolder>" & sDossier & "</DBfolder><Backup><IsPeriodicBackup>False</IsPeriodicBackup>" &
                             "<IsDeleteOldBackup>False</IsDeleteOldBackup><BackupPath>" & sDossier & "</BackupPath></Backup></Settings>")
        Dim xcfg As New Global.SettingsManager.Xmlconfig(Obvenix.Init.XMLfullpath, False)
        Obvenix.SettingsManager.SetDefaultXmlValue(xcfg)
        xcfg.Save(Obvenix.Init.XMLfullpath)
        Obvenix.Init.MyCurrency = "€"
        Dim sBase As String = IO.Path.Combine(sDossier, "BacchData.db")
        IO.File.WriteAllBytes(sBase, Obvenix.My.Resources.Resources.ObvenixDataInit)
        Obvenix.Init.strDatabaseCon = "Data source = """ & sBase & """"
        Using cn As New SQLiteConnection(Obvenix.Init.strDatabaseCon),
              cmd As New SQLiteCommand("INSERT INTO t_Vins (N_pays, Domaine, Proprio, Complements) VALUES (1, 'Domaine A', '', ''), (2, 'Tenuta B', '', '');
                INSERT INTO t_References (N_vin, N_region, N_couleur, Millesime, Format) VALUES (1, 3, 6, 2015, 'Bouteille 75 cl'), (1, 9, 1, NULL, 'Bouteille 75 cl'), (2, NULL, 6, 2018, 'Bouteille 75 cl');
                INSERT INTO t_RefCep VALUES (3, 100, 2);
                INSERT INTO t_VinsAchat (N_ref, DateAchat, Prix, QteAchat) VALUES (1, '2010-01-01', 25.5, 12), (1, '2011-01-01', 30, 6), (2, '2010-01-01', 12.5, 6), (3, '2010-01-01', 9.9, 12);
                INSERT INTO t_VinsConsom (N_ref, DateDegust, QteConsom, Rating, Accord) VALUES (1, '" & (An - 2) & "-06-01 00:00:00', 2, 3, 3), (1, '" & An & "-01-01 00:00:00', 1, 3, 3),
                    (2, '" & (An - 1) & "-12-31 00:00:00', 2, 3, 3), (3, '" & (An - 1) & "-06-01 00:00:00', 4, 3, 3)", cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Do While f IsNot Nothing AndAlso f.BackgroundWorker1.IsBusy
            Application.DoEvents()
        Loop
        f?.Dispose()
        Obvenix.Init.f = Nothing
        Obvenix.Init.XMLfullpath = sXMLAvant
        Threading.Thread.CurrentThread.CurrentUICulture = CultureAvant
        SQLiteConnection.ClearAllPools()
        IO.Directory.Delete(sDossier, True)
    End Sub

    ''' <summary>
    ''' La fiche principale créée comme dans Init.Main puis chargée (FORM_DétailCave_Load), sans
    ''' être affichée.
    ''' </summary>
    Private Sub Fiche(sCulture As String)
        Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo(sCulture)
        f = New Obvenix.FORM_DétailCave
        Obvenix.Init.f = f
        Appeler("FORM_DétailCave_Load", f, EventArgs.Empty)
    End Sub

    Private Sub Appeler(sMethode As String, ParamArray args() As Object)
        GetType(Obvenix.FORM_DétailCave).GetMethod(sMethode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, args)
    End Sub

    ''' <summary>
    ''' Lance l'action ; un minuteur passe la fenêtre modale qui s'ouvre (titre relevé) à lire,
    ''' puis la ferme.
    ''' </summary>
    Private Shared Function AvecDialogue(action As Action, Optional lire As Action(Of Form) = Nothing) As List(Of String)
        Dim titres As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim fm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                   If fm Is Nothing Then Return
                                   titres.Add(fm.Text)
                                   lire?.Invoke(fm)
                                   fm.Close()
                               End Sub
            t.Start()
            action()
        End Using
        Return titres
    End Function

    Private Shared Function Points(s As Series) As String()
        Return s.Points.Select(Function(p) p.AxisLabel & "=" & p.YValues(0).ToString(CultureInfo.InvariantCulture)).ToArray()
    End Function

    Private Function Degust() As Chart
        Return CType(GetType(Obvenix.FORM_DétailCave).GetProperty("Chart_Degust", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Chart)
    End Function

    <Fact>
    Public Sub GraphiqueContenu_ParRegionEnValeur_CamembertEtBarres()
        Fiche("fr-FR")
        f.CB_Ordonnée.SelectedIndex = 1
        f.CB_Regroupement.SelectedIndex = 1
        Dim attendu = {"Bordeaux=405", "(sans région)=79.2", "Loire=50"}
        Assert.Equal(attendu, Points(f.Chart_Contenu.Series(0)))
        Assert.Equal(attendu, Points(f.Chart_Contenu.Series(1)))
    End Sub

    <Fact>
    Public Sub GraphiqueDegust_ParAnneeParMoisEtPlages()
        Fiche("fr-FR")
        f.BT_stat_consom.PerformClick()
        Assert.Equal({(An - 4) & "=0", (An - 3) & "=0", (An - 2) & "=2", (An - 1) & "=6", An & "=1"}, Points(Degust().Series("Total")))
        ' Plage « Année dernière » : du 1er janvier au 31 décembre de l'an passé.
        f.CB_Plage.SelectedIndex = 3
        Assert.Equal({(An - 1) & "=6"}, Points(Degust().Series("Total")))
        ' Une date de fin choisie : la plage passe à « Personnalisée » et garde cette date.
        f.DTP_MaxDate.Value = New Date(An, 1, 31)
        Appeler("DTP_MaxDate_Validated", f.DTP_MaxDate, EventArgs.Empty)
        Assert.Equal(8, f.CB_Plage.SelectedIndex)
        Assert.Equal(New Date(An, 1, 31), f.DTP_MaxDate.Value.Date)
        ' Puis une date de début : par mois, de juillet à janvier.
        f.DTP_MinDate.Value = New Date(An - 1, 7, 1)
        Appeler("DTP_MinDate_Validated", f.DTP_MinDate, EventArgs.Empty)
        f.CB_Colonnes.SelectedIndex = 1
        Assert.Equal(7, Degust().Series("Total").Points.Count)
        Assert.Equal({New Date(An - 1, 12, 1).ToString("MMM-yyyy") & "=2", New Date(An, 1, 1).ToString("MMM-yyyy") & "=1"},
                     Points(Degust().Series("France")).Where(Function(p) Not p.EndsWith("=0")).ToArray())
    End Sub

    <Fact>
    Public Sub LigneMinMaxTotalMoyenne_EnValeur()
        Fiche("fr-FR")
        f.BT_stat_consom.PerformClick()
        f.CB_Ordonnée.SelectedIndex = 1
        ' Par an : 0, 0, 54, 2 x 12,5 + 4 x 9,9 = 64,6, 27.
        Assert.Equal({"Min : 0", "Max : 65", "Total : 146", "Moyenne : 29"}, {f.TSSL_Min.Text, f.TSSL_Max.Text, f.TSSL_Total.Text, f.TSSL_Mean.Text})
    End Sub

    <Fact>
    Public Sub MenusDeTri_ContenuEtDegust()
        Fiche("fr-FR")
        f.CB_Regroupement.SelectedIndex = 1
        f.TSI_SortRegroupementContenu.PerformClick()
        Assert.Equal({"(sans région)=8", "Bordeaux=15", "Loire=4"}, Points(f.Chart_Contenu.Series(0)))
        f.TSI_SortByQty.PerformClick()
        Assert.Equal({"Bordeaux=15", "(sans région)=8", "Loire=4"}, Points(f.Chart_Contenu.Series(0)))

        f.BT_stat_consom.PerformClick()
        f.CMS_Chart_Degust.Tag = 3                  ' colonne An-1 : Bordeaux 0, Loire 2, (sans région) 4
        f.TSI_SortBarASC.PerformClick()
        Assert.Equal({"Bordeaux", "Loire", "(sans région)", "Total"}, Degust().Series.Cast(Of Series).Select(Function(s) s.Name).ToArray())
        f.TSI_SortRegroupementDegust.PerformClick()
        Assert.Equal({"(sans région)", "Bordeaux", "Loire", "Total"}, Degust().Series.Cast(Of Series).Select(Function(s) s.Name).ToArray())
    End Sub

    ' Tri sans permutation : la série Total, qui porte les étiquettes des totaux, reste.
    <Fact>
    Public Sub SortSeriesOnXValue_DejaTrie_GardeLeTotal()
        Fiche("fr-FR")
        f.BT_stat_consom.PerformClick()
        Obvenix.Util.SortSeriesOnXValue(Degust(), 3, Obvenix.Util.SortStyle.DESC)
        Obvenix.Util.SortSeriesOnXValue(Degust(), 3, Obvenix.Util.SortStyle.DESC)
        Assert.Equal({"Italie", "France", "Total"}, Degust().Series.Cast(Of Series).Select(Function(s) s.Name).ToArray())
        Assert.Equal(9, Degust().Series("Total").Points.Sum(Function(p) p.YValues(0)))
    End Sub

    ' En anglais, le texte du regroupement (Country, Colour) n'est pas un nom de colonne.
    <Fact>
    Public Sub TriParRegroupementDegust_EnAnglais()
        Fiche("en-US")
        f.BT_stat_consom.PerformClick()
        Dim titres = AvecDialogue(Sub() f.TSI_SortRegroupementDegust.PerformClick())
        Assert.Empty(titres)
        Assert.Equal({"France", "Italie", "Total"}, Degust().Series.Cast(Of Series).Select(Function(s) s.Name).ToArray())
    End Sub

    ' Un vin sans millésime bu après un millésimé : le libellé « (sans millésime) » tient dans la colonne.
    <Fact>
    Public Sub GraphiqueDegust_ParMillesime_AvecUnVinSansMillesime()
        Fiche("fr-FR")
        f.BT_stat_consom.PerformClick()
        Dim titres = AvecDialogue(Sub() f.CB_Regroupement.SelectedIndex = 4)
        Assert.Empty(titres)
        Assert.Equal({"(sans millésime)", "2015", "2018", "Total"}, Degust().Series.Cast(Of Series).Select(Function(s) s.Name).ToArray())
    End Sub

    ''' <summary>
    ''' Double-clic sur la part « (sans région) » (2e ligne du graphique) : la fenêtre de détail
    ''' montre la seule référence sans région, cépages compris.
    ''' </summary>
    <Fact>
    Public Sub DetailContenu_DoubleClicSurSansRegion()
        Fiche("fr-FR")
        f.CB_Regroupement.SelectedIndex = 1
        Dim lignes As New List(Of String)
        Dim titres = AvecDialogue(Sub() Appeler("Chart_Contenu_MouseDoubleClick", f.Chart_Contenu, New MouseEventArgs(MouseButtons.Left, 2, 1, 1 * f.Chart_Contenu.Font.Height + 1, 0)),
                                  Sub(fm) lignes.AddRange(CType(fm, Obvenix.DétailChartContenu).DG_CaveListeContenu.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("DomaineDataGridViewTextBoxColumn").Value & "/" & r.Cells("CepagesDataGridViewTextBoxColumn").Value))))
        Assert.Equal({"Détail pour Région (sans région)"}, titres)
        Assert.Equal({"Tenuta B/Cabernet Franc 100%"}, lignes)
    End Sub

    ''' <summary>
    ''' Double-clic sur la barre France de décembre An-1, colonnes en mois : la fenêtre ne montre que
    ''' la dégustation du 31 décembre, pas celle du 1er janvier suivant.
    ''' </summary>
    <Fact>
    Public Sub DetailDegust_DoubleClicSurDecembre()
        Fiche("fr-FR")
        f.BT_stat_consom.PerformClick()
        f.CB_Colonnes.SelectedIndex = 1
        Dim ligne As Integer = Degust().Series("France").Points.Select(Function(p) p.AxisLabel).ToList().IndexOf(New Date(An - 1, 12, 1).ToString("MMM-yyyy"))
        Dim dates As New List(Of Date)
        Dim titres = AvecDialogue(Sub() Appeler("Chart_Degust_MouseDoubleClick", Degust(), New MouseEventArgs(MouseButtons.Left, 2, 1, ligne * Degust().Font.Height + 1, 0)),
                                  Sub(fm) dates.AddRange(CType(fm, Obvenix.DétailChartDegust).DG_ListeDegust.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDate(r.Cells("DateDegust").Value).Date)))
        Assert.Single(titres)
        Assert.Equal({New Date(An - 1, 12, 31)}, dates)
    End Sub

    ' Mono 6.8 ne sert ni ne relit une image du presse-papiers : le test s'en tient à la copie, rendu
    ' en bitmap compris, du graphique affiché, l'un puis l'autre.
    <Fact>
    Public Sub CopierGraphique_LesDeuxGraphiques()
        Fiche("fr-FR")
        f.TC_Main.SelectedTab = f.Tab_Statistiques
        AvecDialogue(Sub() f.Show())
        f.TSI_CopyChart.PerformClick()
        f.BT_stat_consom.PerformClick()
        f.TSI_CopyChart.PerformClick()
    End Sub

End Class
