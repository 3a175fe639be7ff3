Imports System.Data.SQLite
Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Chemin de démarrage (Init.Main) sur un dossier temporaire : création de la base par Form_InitBdd,
''' version de la base, traduction des couleurs et des pays, listes de la fiche principale, nombre
''' de bouteilles et valeur de la cave.
''' </summary>
Public Class StartPathTests
    Implements IDisposable

    Private ReadOnly sDossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "StartPathTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly sXMLAvant As String = Obvenix.Init.XMLfullpath
    Private ReadOnly CultureAvant As CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture

    Public Sub New()
        IO.Directory.CreateDirectory(sDossier)
        Obvenix.Init.XMLfullpath = IO.Path.Combine(sDossier, "BacchSetting.xml")
        ' Le dossier de la base n'existe pas encore, comme au premier démarrage.
        IO.File.WriteAllText(Obvenix.Init.XMLfullpath, "<Settings><DBfolder>" & IO.Path.Combine(sDossier, "Obvenix") &
                             "</DBfolder><CultureInfo>fr-FR</CultureInfo><Display><Currency>€</Currency></Display></Settings>")
        ' IsDBValid et CultureInfoToDB écrivent leur progression dans l'écran d'accueil.
        If Obvenix.Init.frmSplash Is Nothing Then Obvenix.Init.frmSplash = New Obvenix.Form_Splash
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Obvenix.Init.XMLfullpath = sXMLAvant
        Threading.Thread.CurrentThread.CurrentUICulture = CultureAvant
        SQLiteConnection.ClearAllPools()
        IO.Directory.Delete(sDossier, True)
    End Sub

    ''' <summary>
    ''' La base vierge que Form_InitBdd écrit (My.Resources.ObvenixDataInit), garnie de trois
    ''' références : la 1 en stock (12 à 10 et 6 à 16, 3 bues), la 2 sans région (6 à 20, 2 bues),
    ''' la 3 épuisée (2 à 30, 2 bues).
    ''' </summary>
    Private Sub BaseGarnie()
        Dim sBase As String = IO.Path.Combine(sDossier, "BacchData.db")
        IO.File.WriteAllBytes(sBase, Obvenix.My.Resources.Resources.ObvenixDataInit)
        Obvenix.Init.strDatabaseCon = "Data source = """ & sBase & """"
        Scalaire("INSERT INTO t_Vins (N_pays, Domaine) VALUES (1, 'Domaine A');
                  INSERT INTO t_References (N_vin, N_region, N_couleur, Format) VALUES (1, 3, 6, 'Bouteille 75 cl'), (1, NULL, 1, 'Bouteille 75 cl'), (1, 3, 6, 'Magnum 1,5 l');
                  INSERT INTO t_VinsAchat (N_ref, DateAchat, Prix, QteAchat) VALUES (1, '2020-01-01', 10, 12), (1, '2021-01-01', 16, 6), (2, '2020-01-01', 20, 6), (3, '2020-01-01', 30, 2);
                  INSERT INTO t_VinsConsom (N_ref, DateDegust, QteConsom) VALUES (1, '2022-01-01 00:00:00', 3), (2, '2022-03-01 00:00:00', 2), (3, '2022-02-01 00:00:00', 2)")
    End Sub

    Private Shared Function Scalaire(sql As String) As Object
        Using cn As New SQLiteConnection(Obvenix.Init.strDatabaseCon), cmd As New SQLiteCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' La requête rangée dans APPSETTINGS, lue comme le fait la fiche principale.
    ''' </summary>
    Private Shared Function Reglage(nom As String) As String
        Return CStr(Scalaire("SELECT VALUE FROM APPSETTINGS WHERE NAME = '" & nom & "'"))
    End Function

    <Fact>
    Public Sub PremierDemarrage_FormInitBddCreeUneBaseValide_LeSuivantNeLeMontrePlus()
        Dim nbDialogues As Integer = 0
        ' Le minuteur tourne dans la boucle de ShowDialog : il y valide le dossier proposé.
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim fm As Obvenix.Form_InitBdd = Application.OpenForms.OfType(Of Obvenix.Form_InitBdd).FirstOrDefault()
                                   If fm Is Nothing Then Return
                                   nbDialogues += 1
                                   ' Un dialogue qui ne se ferme pas par OK est annulé : le test échoue sans bloquer.
                                   If nbDialogues > 3 Then fm.Close() Else fm.OK_Button.PerformClick()
                               End Sub
            t.Start()
            Assert.True(Obvenix.Init.InitialiseDB(False))
            Assert.True(Obvenix.Init.InitialiseDB(False))
        End Using

        Assert.Equal(1, nbDialogues)
        Assert.True(IO.File.Exists(IO.Path.Combine(sDossier, "Obvenix", "BacchData.db")))
        Assert.True(Obvenix.Init.IsDBValid(6, Obvenix.Init.strDatabaseCon))
        Assert.False(Obvenix.Init.IsDBValid(7, Obvenix.Init.strDatabaseCon))
    End Sub

    ' Entrée dans la zone du dossier vaut OK : la base y est créée.
    <Fact>
    Public Sub PremierDemarrage_EntreeDansLeDossier_CreeLaBase()
        Using fm As New Obvenix.Form_InitBdd
            fm.Show()
            fm.TXT_Path.Text = IO.Path.Combine(sDossier, "Cave")
            fm.TXT_Path.Select()
            GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fm, {Keys.Enter})
            Assert.True(IO.File.Exists(IO.Path.Combine(sDossier, "Cave", "BacchData.db")))
        End Using
    End Sub

    <Fact>
    Public Sub CultureInfoToDB_NommeCouleursEtPaysDansLaLangueDeLInterface()
        BaseGarnie()
        Dim CultureInfoToDB As MethodInfo = GetType(Obvenix.Init).GetMethod("CultureInfoToDB", BindingFlags.NonPublic Or BindingFlags.Static)
        For Each attendu In {({"en-US", "Red", "Italy"}), ({"fr-FR", "Rouge", "Italie"})}
            Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo(attendu(0))
            CultureInfoToDB.Invoke(Nothing, Nothing)
            Assert.Equal(attendu(1), Scalaire("SELECT Couleur FROM t_Couleurs WHERE N_couleur = 6"))
            Assert.Equal(attendu(2), Scalaire("SELECT Pays FROM t_Pays WHERE N_pays = 2"))
        Next
    End Sub

    <Fact>
    Public Sub FillDataTable_RemplitContenuEtDegustationsParLesRequetesDAppSettings()
        BaseGarnie()
        Dim ds As New Obvenix.CaveDataSet
        Obvenix.Util.Fill_DataTable(ds, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")
        Obvenix.Util.Fill_DataTable(ds, "r_ListeDegust", "dt_ListeDegust")

        ' Les références épuisées restent dans la table : la fiche les cache par le filtre de sa source.
        Dim contenu = ds.dt_CaveListeContenu.OrderBy(Function(r) r.N_ref).ToArray()
        Assert.Equal({15L, 4L, 0L}, contenu.Select(Function(r) CLng(r.QuantiteDetenue)).ToArray())
        Assert.Equal({"Bordeaux", Nothing, "Bordeaux"}, contenu.Select(Function(r) If(r.Is_RegionNull(), Nothing, r._Region)).ToArray())
        ' Les dégustations, de la plus récente à la plus ancienne.
        Assert.Equal({2L, 3L, 1L}, ds.dt_ListeDegust.Select(Function(r) r.N_ref).ToArray())
    End Sub

    ''' <summary>
    ''' Les requêtes de MAJ_TXT_NB et MAJ_TXT_Valeur (fiche principale), concaténées comme
    ''' SQL_Fin_NbBouteilles et SQL_Fin_TotalCave : sans critère autre que celui par défaut, pas de
    ''' WHERE ni de HAVING ; avec le critère « région vide », le défaut QuantiteDetenue&lt;&gt;0 suit.
    ''' </summary>
    <Theory>
    <InlineData("", 19, 260)>
    <InlineData("Region IS NULL AND QuantiteDetenue<>0", 4, 80)>
    Public Sub NbBouteillesEtValeur_SansEtAvecFiltre(filtre As String, nb As Integer, valeur As Double)
        BaseGarnie()
        Dim sWhere As String = If(filtre = "", "", " WHERE " & filtre)
        Dim sHaving As String = If(filtre = "", "", " HAVING " & filtre)

        Assert.Equal(nb, CInt(Scalaire(Reglage("r_NbVinsAchetes") & sWhere)) - CInt(Scalaire(Reglage("r_NbVinsConsom") & sWhere)))
        Assert.Equal(valeur, CDbl(Scalaire(Reglage("Début_r_TotalCave") & sHaving & " " & Reglage("Fin_r_TotalCave"))))
    End Sub

End Class
