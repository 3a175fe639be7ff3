Imports System.Data.SQLite
Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Livre de cave de la fiche principale, créée et chargée comme par Init.Main (Init.f), sur une
''' base vierge garnie de quatre références (21 bouteilles, 429,50) :
''' 1 Domaine A, Bordeaux Margaux Rouge 2015 (cabernet sauvignon 70 %, franc 30 %), apogée 2030 : 6 à 25,5 et 6 à 30, 2 bues ;
''' 2 Château B, Bourgogne Chablis Blanc 2018, 2025 : 12 à 15, 1 + 2 bues ;
''' 3 Château B, Bourgogne Pommard Rouge 2012, 2022 : 3 à 40, 3 bues (épuisée) ;
''' 4 Tenuta C, Italie sans région ni appellation, Rosé 2020, 2023 : 2 à 8,5.
''' </summary>
Public Class ListJobsTests
    Implements IDisposable

    Private ReadOnly sDossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "ListJobsTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly sXMLAvant As String = Obvenix.Init.XMLfullpath
    Private ReadOnly CultureAvant As CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
    Private ReadOnly bLicenceAvant As Boolean = Obvenix.modConstantes.glb_bLicenceVerifiee
    Private f As Obvenix.FORM_DétailCave

    Public Sub New()
        IO.Directory.CreateDirectory(sDossier)
        Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("fr-FR")
        Obvenix.Init.XMLfullpath = IO.Path.Combine(sDossier, "BacchSetting.xml")
        IO.File.WriteAllText(Obvenix.Init.XMLfullpath, "<Settings><DBfolder>" & sDossier & "</DBfolder><Backup><IsPeriodicBackup>False</IsPeriodicBackup>" &
                             "<IsDeleteOldBackup>False</IsDeleteOldBackup><BackupPath>" & sDossier & "</BackupPath></Backup></Settings>")
        Obvenix.SettingsManager.SetDefaultXmlValue(New Global.SettingsManager.Xmlconfig(Obvenix.Init.XMLfullpath, False))
        Dim sBase As String = IO.Path.Combine(sDossier, "BacchData.db")
        IO.File.WriteAllBytes(sBase, Obvenix.My.Resources.Resources.ObvenixDataInit)
        Obvenix.Init.strDatabaseCon = "Data source = """ & sBase & """"
        Using cn As New SQLiteConnection(Obvenix.Init.strDatabaseCon),
              cmd As New SQLiteCommand("INSERT INTO t_Vins (N_pays, Domaine) VALUES (1, 'Domaine A'), (1, 'Château B'), (2, 'Tenuta C');
                INSERT INTO t_References (N_vin, N_region, N_appellation, N_couleur, Millesime, Format, Apogee) VALUES (1, 3, 12, 6, 2015, 'Bouteille 75 cl', 2030),
                    (2, 4, 20, 1, 2018, 'Bouteille 75 cl', 2025), (2, 4, 25, 6, 2012, 'Magnum 1,5 l', 2022), (3, NULL, NULL, 5, 2020, 'Bouteille 75 cl', 2023);
                INSERT INTO t_VinsAchat (N_ref, DateAchat, Prix, QteAchat) VALUES (1, '2020-01-10', 25.5, 6), (1, '2021-01-10', 30, 6), (2, '2020-05-01', 15, 12), (3, '2015-05-01', 40, 3), (4, '2021-07-01', 8.5, 2);
                INSERT INTO t_VinsConsom (N_ref, DateDegust, QteConsom, Mets, Guests, Rating, Accord) VALUES (1, '2020-06-01 00:00:00', 2, 'Gibier', 'Paul, Marie', 4, 5),
                    (2, '2021-03-01 00:00:00', 1, 'Huîtres', 'Marie', 3, 4), (2, '2022-01-01 00:00:00', 2, 'Poisson', 'Jean', 5, 2), (3, '2023-02-02 00:00:00', 3, 'Gibier', '', 2, 3);
                INSERT INTO t_RefCep (N_ref, TauxCep, N_cep) VALUES (1, 70, 3), (1, 30, 2)", cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f?.Dispose()
        Obvenix.modConstantes.glb_bLicenceVerifiee = bLicenceAvant
        Obvenix.Init.XMLfullpath = sXMLAvant
        Threading.Thread.CurrentThread.CurrentUICulture = CultureAvant
        SQLiteConnection.ClearAllPools()
        IO.Directory.Delete(sDossier, True)
    End Sub

    ''' <summary>
    ''' La fiche créée comme dans Init.Main puis chargée (FORM_DétailCave_Load), affichée ou non ;
    ''' appelée une seconde fois, c'est un redémarrage : la disposition des colonnes est relue.
    ''' </summary>
    Private Sub Fiche(Optional affichée As Boolean = False)
        f = New Obvenix.FORM_DétailCave
        Obvenix.Init.f = f
        If affichée Then
            Obvenix.modConstantes.glb_bLicenceVerifiee = True
            f.Show()
            Application.DoEvents()
        Else
            Appeler(f, "FORM_DétailCave_Load", f, EventArgs.Empty)
        End If
        ' La sauvegarde de démarrage (BackgroundWorker1) relit et réécrit les réglages : attendue.
        Do While f.BackgroundWorker1.IsBusy
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Méthode non publique : un gestionnaire de la fiche, ou le On... d'un contrôle qui lève
    ''' l'événement (touche, validation) comme le ferait l'utilisateur.
    ''' </summary>
    Private Shared Sub Appeler(cible As Object, sMethode As String, ParamArray args() As Object)
        cible.GetType().GetMethod(sMethode, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, args.Select(Function(a) a.GetType()).ToArray(), Nothing).Invoke(cible, args)
    End Sub

    Private Shared Sub Choisir(cb As ComboBox, texte As String)
        cb.SelectedIndex = cb.FindStringExact(texte)
    End Sub

    ''' <summary>
    ''' Domaines visibles dans la liste de la cave, puis nombre de bouteilles et valeur affichés.
    ''' </summary>
    Private Sub Cave(domaines As String(), nb As Integer, valeur As Double)
        Assert.Equal(domaines, f.bs_CaveListeContenu.Cast(Of DataRowView).Select(Function(r) CStr(r("Domaine")) & If(IsDBNull(r("Appellation")), "", "/" & r("Appellation"))).ToArray())
        Assert.Equal(nb.ToString(), f.TXT_NB.Text)
        Assert.Equal(FormatCurrency(valeur, 2), f.TXT_Valeur.Text)
    End Sub

    Private Function Degust() As String()
        Return f.bs_ListeDegust.Cast(Of DataRowView).Select(Function(r) CDate(r("DateDegust")).ToString("yyyy-MM")).ToArray()
    End Function

    Private Shared Function Reglage(ParamArray noeud() As String) As String
        Return New Global.SettingsManager.Xmlconfig(Obvenix.Init.XMLfullpath, False).Settings(String.Join("/", noeud)).Value
    End Function

    ''' <summary>
    ''' Lance l'action ; un minuteur répond à la boîte de message qui s'ouvre.
    ''' </summary>
    Private Shared Sub AvecReponse(action As Action, reponse As DialogResult)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim fm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal)
                                   If fm IsNot Nothing Then fm.DialogResult = reponse
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    <Fact>
    Public Sub NombreEtValeur_AuChargement_VisiblesDansLaBarre()
        Fiche(True)
        Cave({"Domaine A/Margaux", "Château B/Chablis", "Tenuta C"}, 21, 429.5)
        ' Des compléments absents (NULL) s'affichent vides.
        Assert.Equal("", f.DG_CaveListeContenu.Rows(0).Cells("Complements").FormattedValue)
        ' Sous Mono, la zone de texte d'une barre d'outils garde la largeur de la ressource.
        Assert.Equal(45, f.TXT_NB.TextBox.Width)
        Assert.Equal(80, f.TXT_Valeur.TextBox.Width)
    End Sub

    <Fact>
    Public Sub Cepages_AffichesDansLesGrillesCaveEtDegustations()
        Fiche(True)
        Assert.Equal("Cabernet Sauvignon 70%, Cabernet Franc 30%", f.DG_CaveListeContenu.Rows(0).Cells("Cepages").Value)
        Assert.Equal("Cabernet Sauvignon 70%, Cabernet Franc 30%", f.DG_ListeDegust.Rows(3).Cells("Cepages2").Value)
    End Sub

    <Fact>
    Public Sub FiltreRegion_PuisVide_RestreintAussiLesAppellations()
        Fiche()
        Choisir(f.CB_Région, "Bourgogne")
        ' Pommard, épuisé, reste caché ; ses bouteilles achetées et bues comptent pour zéro.
        Cave({"Château B/Chablis"}, 9, 135)
        Assert.Equal({"(toutes)", "(vide)", "Bourgogne", "Chablis", "Gevrey-Chambertin", "Meursault", "Mâcon-Villages", "Nuits-Saint-Georges", "Pommard", "Puligny-Montrachet"},
                     f.CB_Appellation.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Appellation"))).OrderBy(Function(s) s, StringComparer.Ordinal).ToArray())
        Choisir(f.CB_Région, "(vide)")
        Cave({"Tenuta C"}, 2, 17)
    End Sub

    ''' <summary>
    ''' Une appellation choisie dans la liste, ou tapée (sans choix dans la liste) puis appliquée par
    ''' Entrée ou en quittant la liste.
    ''' </summary>
    <Fact>
    Public Sub FiltreAppellation_EgalDansLaListe_ContientParEntreeOuEnQuittant()
        Fiche()
        Choisir(f.CB_Appellation, "Chablis")
        Cave({"Château B/Chablis"}, 9, 135)
        Choisir(f.CB_AppellationOperateur, "contient")
        f.CB_Appellation.SelectedIndex = -1
        f.CB_Appellation.Text = "gau"
        Appeler(f.CB_Appellation, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Cave({"Domaine A/Margaux"}, 10, 277.5)
        f.CB_Appellation.Text = "li"
        Appeler(f.CB_Appellation, "OnValidated", EventArgs.Empty)
        Cave({"Château B/Chablis"}, 9, 135)
    End Sub

    <Fact>
    Public Sub FiltreCouleur()
        Fiche()
        Choisir(f.CB_Couleur, "Rouge")
        Cave({"Domaine A/Margaux"}, 10, 277.5)
        Choisir(f.CB_Couleur, "Rosé")
        Cave({"Tenuta C"}, 2, 17)
    End Sub

    ''' <summary>
    ''' Une année s'applique par Entrée ; une année refusée (moins de 1000) n'est que signalée, même
    ''' après une année acceptée.
    ''' </summary>
    <Fact>
    Public Sub FiltresMillesimeEtApogee_OperateursEtAnneeRefusee()
        Fiche()
        Dim Entree As New KeyPressEventArgs(ChrW(13))
        Choisir(f.CB_MillésimeOpérateur, ">=")
        f.TXT_Millésime.Text = "2016"
        Appeler(f.TXT_Millésime, "OnKeyPress", Entree)
        Cave({"Château B/Chablis", "Tenuta C"}, 11, 152)
        f.TXT_Millésime.Text = "201"
        Appeler(f.TXT_Millésime, "OnKeyPress", Entree)
        Assert.NotEqual("", f.ErrorProvider1.GetError(f.TXT_Millésime))
        Cave({"Château B/Chablis", "Tenuta C"}, 11, 152)
        Choisir(f.CB_ApogéeOpérateur, "<=")
        f.TXT_Apogée.Text = "2024"
        Appeler(f.TXT_Apogée, "OnKeyPress", Entree)
        Assert.Equal("", f.ErrorProvider1.GetError(f.TXT_Apogée))
        Cave({"Tenuta C"}, 2, 17)
    End Sub

    <Fact>
    Public Sub VinsEpuises_InclusPuisExclus()
        Fiche()
        f.CHK_RuptureDeStock.Checked = True
        Cave({"Domaine A/Margaux", "Château B/Chablis", "Château B/Pommard", "Tenuta C"}, 21, 429.5)
        f.CHK_RuptureDeStock.Checked = False
        Cave({"Domaine A/Margaux", "Château B/Chablis", "Tenuta C"}, 21, 429.5)
    End Sub

    <Fact>
    Public Sub FiltresDegustations_InvitesMetsNoteEtAccord()
        Fiche()
        Choisir(f.CB_InvitéOpérateur, "contient")
        f.CB_Invités.Text = "Marie"
        Appeler(f.CB_Invités, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal({"2021-03", "2020-06"}, Degust())
        Choisir(f.CB_Mets, "Gibier")
        Assert.Equal({"2020-06"}, Degust())
        Choisir(f.CB_Invités, "(vide)")
        Assert.Equal({"2023-02"}, Degust())
        Choisir(f.CB_Invités, "(tous)")
        Choisir(f.CB_Mets, "(tous)")
        Choisir(f.CB_RatingOpérateur, ">=")
        f.NUM_Rating.Value = 4
        Assert.Equal({"2022-01", "2020-06"}, Degust())
        Choisir(f.CB_AccordOpérateur, "<")
        f.NUM_Accord.Value = 4
        Assert.Equal({"2022-01"}, Degust())
    End Sub

    <Fact>
    Public Sub ReinitialiserLesCriteres_CaveEtDegustations()
        Fiche()
        Choisir(f.CB_Couleur, "Rouge")
        f.TXT_Millésime.Text = "2015"
        Appeler(f.TXT_Millésime, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        f.CHK_RuptureDeStock.Checked = True
        f.BT_RéinitCritères.PerformClick()
        Cave({"Domaine A/Margaux", "Château B/Chablis", "Tenuta C"}, 21, 429.5)
        Assert.Equal({"", "(toutes)"}, {f.TXT_Millésime.Text, f.CB_Couleur.Text})

        f.Tab_Livredecave.Tag = f.DG_ListeDegust
        Choisir(f.CB_Mets, "Gibier")
        Choisir(f.CB_RatingOpérateur, ">")
        f.BT_RéinitCritères.PerformClick()
        Assert.Equal(4, Degust().Length)
        Assert.Equal({"(tous)", "(tous)"}, {f.CB_Mets.Text, f.CB_RatingOpérateur.Text})
    End Sub

    ''' <summary>
    ''' Avec le rendu de texte du programme (Init.Main), le libellé « Filtre actif » montre son texte
    ''' blanc sur un filtre de la cave ; sa fenêtre le suit dans les critères des dégustations, filtrées
    ''' à leur tour ; la réinitialisation le cache.
    ''' </summary>
    <Fact>
    Public Sub FiltreActif_LisibleCaveEtDegustations_CacheALaReinitialisation()
        Application.SetCompatibleTextRenderingDefault(False)
        Try
            Fiche(True)
        Finally
            Application.SetCompatibleTextRenderingDefault(True)
        End Try
        Choisir(f.CB_Couleur, "Rouge")
        Dim l As Label = f.LB_FiltreActif
        Dim bmp As New Bitmap(l.Width, l.Height)
        l.DrawToBitmap(bmp, l.ClientRectangle)
        Assert.Contains(Color.White.ToArgb(), Enumerable.Range(0, l.Width * l.Height).Select(Function(i) bmp.GetPixel(i Mod l.Width, i \ l.Width).ToArgb()))
        f.BT_HistoriqueDégustations.PerformClick()
        Choisir(f.CB_Mets, "Gibier")
        ' La fenêtre parente du libellé, pour Mono (XplatUI.GetParent).
        Assert.Equal(f.GB_CritèresListeDegust.Handle, CType(GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetParent", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, {l.Handle, False}), IntPtr))
        Assert.True(l.Visible)
        f.BT_RéinitCritères.PerformClick()
        Assert.False(l.Visible)
    End Sub

    ''' <summary>
    ''' Clic droit sur la région de Chablis, puis « Filtrer sur cette valeur » ; de même sur le mets
    ''' d'une dégustation.
    ''' </summary>
    <Fact>
    Public Sub FiltrerSurLaCellule_CaveEtDegustations()
        Fiche(True)
        Dim g As DataGridView = f.DG_CaveListeContenu
        Dim r As Rectangle = g.GetCellDisplayRectangle(g.Columns("Région").Index, 1, False)
        Appeler(g, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, r.X + 2, r.Y + 2, 0))
        f.TSI_Filtrer.PerformClick()
        Cave({"Château B/Chablis"}, 9, 135)

        f.Tab_Livredecave.Tag = f.DG_ListeDegust
        f.DG_ListeDegust.CurrentCell = f.DG_ListeDegust.Rows(0).Cells("Mets2")
        f.TSI_Filtrer.PerformClick()
        Assert.Equal({"2023-02", "2020-06"}, Degust())
    End Sub

    ''' <summary>
    ''' Colonnes masquées ou montrées par leur menu, largeur et figeage : enregistrés, puis remis
    ''' au redémarrage, dans les trois grilles.
    ''' </summary>
    <Fact>
    Public Sub Colonnes_AfficherLargeurFiger_GardesAuRedemarrage()
        Fiche()
        f.RégionToolStripMenuItem.Checked = False
        f.Pays2ToolStripMenuItem.Checked = True
        f.PrixAchatToolStripMenuItem.Checked = False
        f.DG_ListeDegust.Columns("Appellation2").Width = 211
        f.BN_ContenuParent.Tag = f.DG_ListeDegust
        f.TSI_Figer.Tag = f.DG_ListeDegust.Columns("Appellation2").Index
        f.TSI_Figer.PerformClick()
        Assert.Equal({"False", "True", "False", "211", "True"}, {Reglage("DG_CaveListeContenu", "Région", "Visible"), Reglage("DG_ListeDegust", "Pays2", "Visible"),
                     Reglage("DG_HistoriqueAchats", "PrixAchat", "Visible"), Reglage("DG_ListeDegust", "Appellation2", "Width"), Reglage("DG_ListeDegust", "Appellation2", "Frozen")})

        f.Dispose()
        Fiche()
        Assert.Equal({False, True, False}, {f.DG_CaveListeContenu.Columns("Région").Visible, f.DG_ListeDegust.Columns("Pays2").Visible, f.DG_HistoriqueAchats.Columns("PrixAchat").Visible})
        Assert.Equal({False, True, False}, {f.RégionToolStripMenuItem.Checked, f.Pays2ToolStripMenuItem.Checked, f.PrixAchatToolStripMenuItem.Checked})
        Assert.Equal(211, f.DG_ListeDegust.Columns("Appellation2").Width)
        Assert.True(f.DG_ListeDegust.Columns("Appellation2").Frozen)

        f.BN_ContenuParent.Tag = f.DG_ListeDegust
        f.TSI_Libérer.PerformClick()
        Assert.False(f.DG_ListeDegust.Columns("Appellation2").Frozen)
        Assert.Equal("False", Reglage("DG_ListeDegust", "Appellation2", "Frozen"))
    End Sub

    ''' <summary>
    ''' Un changement d'ordre est enregistré avec la nouvelle position de la colonne. (Le
    ''' DataGridView de Mono place une colonne déplacée une position à côté de la cible demandée.)
    ''' </summary>
    <Fact>
    Public Sub OrdreDesColonnes_Enregistre()
        Fiche()
        f.DG_HistoriqueAchats.Columns("QteAchat").DisplayIndex = 2
        Assert.Equal(f.DG_HistoriqueAchats.Columns("QteAchat").DisplayIndex.ToString(), Reglage("DG_HistoriqueAchats", "QteAchat", "Index"))
    End Sub

    ''' <summary>
    ''' « Réinitialiser les colonnes » des trois grilles : Annuler garde la disposition, OK remet
    ''' celle d'origine.
    ''' </summary>
    <Fact>
    Public Sub ReinitialiserLesColonnes_TroisGrilles()
        Fiche()
        f.CuvéeToolStripMenuItem.Checked = False
        f.DG_ListeDegust.Columns("Appellation2").Width = 211
        f.DG_HistoriqueAchats.Columns("LieuAchat").Width = 132
        AvecReponse(Sub() f.RéinitCaveListeContenuToolStripMenuItem.PerformClick(), DialogResult.Cancel)
        Assert.False(f.DG_CaveListeContenu.Columns("Cuvee").Visible)

        AvecReponse(Sub() f.RéinitCaveListeContenuToolStripMenuItem.PerformClick(), DialogResult.OK)
        AvecReponse(Sub() f.RéinitListeDegustToolStripMenuItem.PerformClick(), DialogResult.OK)
        AvecReponse(Sub() f.RéinitHistoriqueAchatsToolStripMenuItem.PerformClick(), DialogResult.OK)
        Assert.True(f.DG_CaveListeContenu.Columns("Cuvee").Visible)
        Assert.True(f.CuvéeToolStripMenuItem.Checked)
        Assert.Equal({150, 180}, {f.DG_ListeDegust.Columns("Appellation2").Width, f.DG_HistoriqueAchats.Columns("LieuAchat").Width})
        Assert.Equal({"True", "150", "180"}, {Reglage("DG_CaveListeContenu", "Cuvee", "Visible"), Reglage("DG_ListeDegust", "Appellation2", "Width"), Reglage("DG_HistoriqueAchats", "LieuAchat", "Width")})
    End Sub

End Class
