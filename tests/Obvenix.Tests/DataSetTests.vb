Imports System.Data.SQLite

''' <summary>
''' Remplissage du DataSet typé (CaveDataSet) depuis une petite base SQLite créée dans un dossier temporaire.
''' </summary>
Public Class DataSetTests
    Implements IDisposable

    ''' <summary>
    ''' The folder name carries a fresh GUID, so each test instance gets its own database file, and
    ''' Dispose deletes the whole folder afterwards.
    ''' </summary>
    Private ReadOnly sDossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "DataSetTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly sCon As String
    ''' <summary>
    ''' Each test fills this typed DataSet through one adapter or query, and Dispose releases it.
    ''' </summary>
    Private ReadOnly ds As New Obvenix.CaveDataSet

    Public Sub New()
        IO.Directory.CreateDirectory(sDossier)
        ' The path is quoted inside the connection string so that a temporary path containing
        ' spaces or semicolons stays one value.
        sCon = "Data source = """ & IO.Path.Combine(sDossier, "BacchData.db") & """"
        ' The statements run in this order, so every table exists before the inserts. The data is
        ' chosen for the asserts. Mets holds 'Gibier' twice, an empty string, a NULL and
        ' 'Fromage', so a distinct non-empty list gives exactly two values. The second t_RefCep
        ' row has a NULL TauxCep. The single reference sets no region and no appellation.
        Executer("CREATE TABLE t_Pays (N_pays INTEGER PRIMARY KEY AUTOINCREMENT, Pays TEXT NOT NULL UNIQUE)",
                 "CREATE TABLE t_Couleurs (N_couleur INTEGER PRIMARY KEY, Couleur TEXT NOT NULL)",
                 "CREATE TABLE t_Format (Format TEXT NOT NULL)",
                 "CREATE TABLE t_Regions (N_region INTEGER PRIMARY KEY AUTOINCREMENT, Region VARCHAR(20) NOT NULL UNIQUE, N_pays INTEGER)",
                 "CREATE TABLE t_Appellations (N_appellation INTEGER PRIMARY KEY AUTOINCREMENT, Appellation VARCHAR(60) NOT NULL UNIQUE, N_region INTEGER)",
                 "CREATE TABLE t_Vins (N_vin INTEGER PRIMARY KEY AUTOINCREMENT, N_pays INTEGER NOT NULL, Domaine VARCHAR(50) NOT NULL, Proprio VARCHAR(80), Complements TEXT)",
                 "CREATE TABLE t_References (N_ref INTEGER PRIMARY KEY AUTOINCREMENT, N_vin INTEGER NOT NULL, N_region INTEGER, N_appellation INTEGER, N_couleur INTEGER NOT NULL, Cuvee VARCHAR(50), Millesime INTEGER, Format VARCHAR(30) NOT NULL, Apogee INTEGER)",
                 "CREATE TABLE t_VinsConsom (N_consom INTEGER PRIMARY KEY AUTOINCREMENT, N_ref INTEGER, DateDegust TEXT NOT NULL, QteConsom INTEGER NOT NULL, Mets VARCHAR(50), Guests VARCHAR(50), NotesDegust VARCHAR(500), Rating INTEGER, Accord INTEGER)",
                 "CREATE TABLE t_RefCep (N_ref INTEGER, TauxCep INTEGER, N_cep INTEGER)",
                 "INSERT INTO t_Pays (Pays) VALUES ('France')",
                 "INSERT INTO t_Couleurs VALUES (1, 'Rouge')",
                 "INSERT INTO t_Format VALUES ('Bouteille'), ('Magnum')",
                 "INSERT INTO t_Vins (N_pays, Domaine) VALUES (1, 'Domaine A')",
                 "INSERT INTO t_References (N_vin, N_couleur, Millesime, Format) VALUES (1, 1, 2015, 'Bouteille')",
                 "INSERT INTO t_VinsConsom (N_ref, DateDegust, QteConsom, Mets) VALUES (1, '2020-01-01 00:00:00', 1, 'Gibier'), (1, '2020-02-01 00:00:00', 1, 'Gibier'), (1, '2020-03-01 00:00:00', 1, ''), (1, '2020-04-01 00:00:00', 1, NULL), (1, '2020-05-01 00:00:00', 1, 'Fromage')",
                 "INSERT INTO t_RefCep VALUES (1, 60, 3), (1, NULL, 4)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ds.Dispose()
        ' Pooled connections can keep the database file open, so the pools are cleared before the
        ' folder is deleted.
        SQLiteConnection.ClearAllPools()
        IO.Directory.Delete(sDossier, True)
    End Sub

    ''' <summary>
    ''' Opens one connection and runs every statement through it in the order given. Any failing
    ''' statement throws and stops the remaining ones.
    ''' </summary>
    Private Sub Executer(ParamArray sql() As String)
        Using cn As New SQLiteConnection(sCon)
            cn.Open()
            For Each s As String In sql
                Using cmd As New SQLiteCommand(s, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ' La propriété Connection des adaptateurs est Friend : le test la règle comme les formulaires
    ' (ta.Connection.ConnectionString = strDatabaseCon), par réflexion.
    Private Sub Connecter(ta As Object)
        ' The property is looked up with NonPublic and Instance flags because it is not public.
        Dim p As Reflection.PropertyInfo = ta.GetType().GetProperty("Connection", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' This changes the connection string of the adapter's existing connection object; the
        ' object itself is not replaced.
        CType(p.GetValue(ta), SQLiteConnection).ConnectionString = sCon
    End Sub

    <Fact>
    Public Sub ListeMets_MetsDistinctsNonVides()
        Dim ta As New Obvenix.CaveDataSetTableAdapters.ta_ListeMets
        Connecter(ta)
        ta.Fill(ds.dt_ListeMets)
        ' Of the five Mets values, the duplicate 'Gibier', the empty string and the NULL collapse
        ' or drop out, which leaves two. The values are sorted before comparing, so the adapter's
        ' row order does not matter.
        Assert.Equal({"Fromage", "Gibier"}, ds.dt_ListeMets.Select(Function(r) r.Mets).OrderBy(Function(s) s).ToArray())
    End Sub

    <Fact>
    Public Sub Format_Remplit()
        Dim ta As New Obvenix.CaveDataSetTableAdapters.ta_Format
        Connecter(ta)
        ' Fill returns the number of rows it added, here the two inserted formats.
        Assert.Equal(2, ta.Fill(ds.dt_Format))
        Assert.Equal({"Bouteille", "Magnum"}, ds.dt_Format.Select(Function(r) r.Format).ToArray())
    End Sub

    <Fact>
    Public Sub RefCep_Remplit()
        Dim ta As New Obvenix.CaveDataSetTableAdapters.ta_RefCep
        Connecter(ta)
        Assert.Equal(2, ta.Fill(ds.dt_RefCep))
        ' The columns come back as Long because SQLite INTEGER values are read as 64-bit integers.
        Dim r As Obvenix.CaveDataSet.dt_RefCepRow = ds.dt_RefCep(0)
        Assert.Equal(1L, r.N_ref)
        Assert.Equal(60L, r.TauxCep)
        Assert.Equal(3L, r.N_cep)
        ' In a typed row, reading a NULL column through its property throws, so the NULL is
        ' checked with the generated Is...Null method.
        Assert.True(ds.dt_RefCep(1).IsTauxCepNull())
    End Sub

    ' Une référence sans région ni appellation : le remplissage (comme Util.Fill_DataTable) ne doit plus échouer.
    <Fact>
    Public Sub CaveListeContenu_ReferenceSansRegion()
        ' LEFT JOINs keep a reference whose N_region and N_appellation are NULL; an inner join
        ' would return no row at all. The constant 0 fills the QuantiteDetenue column.
        Dim sql As String = "SELECT r.N_ref, v.N_vin, p.Pays, rg.Region, ap.Appellation, c.Couleur, v.Domaine, v.Proprio, v.Complements, r.Cuvee, " &
            "r.Millesime, r.Format, r.Apogee, 0 AS QuantiteDetenue FROM t_References r JOIN t_Vins v ON v.N_vin=r.N_vin " &
            "JOIN t_Pays p ON p.N_pays=v.N_pays LEFT JOIN t_Regions rg ON rg.N_region=r.N_region " &
            "LEFT JOIN t_Appellations ap ON ap.N_appellation=r.N_appellation JOIN t_Couleurs c ON c.N_couleur=r.N_couleur"
        ' The connection is never opened here because the data adapter's Fill opens and closes it
        ' itself.
        Using cn As New SQLiteConnection(sCon)
            Dim adapter As New SQLiteDataAdapter(New SQLiteCommand(sql, cn))
            ' Filling by table name loads the rows into the typed dt_CaveListeContenu table and
            ' applies its column types and constraints.
            adapter.Fill(ds, "dt_CaveListeContenu")
        End Using
        Dim row As Obvenix.CaveDataSet.dt_CaveListeContenuRow = ds.dt_CaveListeContenu.Single()
        Assert.True(row.Is_RegionNull())
        Assert.True(row.IsAppellationNull())
        Assert.Equal("Domaine A", row.Domaine)
        Assert.Equal(2015L, row.Millesime)
        ' The DataTable filter expression counts rows whose Region is NULL, which is the single
        ' reference here.
        Assert.Equal(1, ds.dt_CaveListeContenu.Select("Region IS NULL").Length)
    End Sub

End Class
