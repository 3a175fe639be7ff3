Imports System.Data.SQLite
Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Saisie du livre de cave par les dialogues et la fiche principale (Init.f), comme l'utilisateur :
''' vins, références (cépages, régions, appellations), achats et dégustations. Base vierge garnie de :
''' 1 Domaine A, Bordeaux Margaux Rouge 2015 : 6 à 25,5 et 6 à 30 ;
''' 2 Château B, Bourgogne Chablis Blanc 2018 : 12 à 15, une dégustation de 1.
''' </summary>
Public Class CellarJobsTests
    Implements IDisposable

    Private ReadOnly sDossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "CellarJobsTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly sXMLAvant As String = Obvenix.Init.XMLfullpath
    Private ReadOnly CultureAvant As CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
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
        Sql("INSERT INTO t_Vins (N_pays, Domaine, Proprio, Complements) VALUES (1, 'Domaine A', '', ''), (1, 'Château B', '', '');
             INSERT INTO t_References (N_vin, N_region, N_appellation, N_couleur, Cuvee, Millesime, Format) VALUES (1, 3, 12, 6, '', 2015, 'Bouteille 75 cl'), (2, 4, 20, 1, '', 2018, 'Bouteille 75 cl');
             INSERT INTO t_VinsAchat (N_ref, DateAchat, Prix, LieuAchat, QteAchat) VALUES (1, '2020-01-10', 25.5, '', 6), (1, '2021-01-10', 30, '', 6), (2, '2020-05-01', 15, '', 12);
             INSERT INTO t_VinsConsom (N_ref, DateDegust, QteConsom, Mets, Guests, Rating, Accord) VALUES (2, '2021-03-01 00:00:00', 1, 'Huîtres', 'Marie', 3, 4)")
        f = New Obvenix.FORM_DétailCave
        Obvenix.Init.f = f
        Obvenix.modConstantes.glb_bLicenceVerifiee = True
        f.Show()
        Application.DoEvents()
        Do While f.BackgroundWorker1.IsBusy
            Application.DoEvents()
        Loop
        ' Au premier affichage, la fiche charge la table des vins (IsDBempty, après la licence).
        f.GetType().GetMethod("IsDBempty", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each fm As Form In Application.OpenForms.Cast(Of Form).ToList()
            fm.Dispose()
        Next
        Obvenix.Init.XMLfullpath = sXMLAvant
        Threading.Thread.CurrentThread.CurrentUICulture = CultureAvant
        SQLiteConnection.ClearAllPools()
        IO.Directory.Delete(sDossier, True)
    End Sub

    Private Shared Function Sql(s As String) As Object
        Using cn As New SQLiteConnection(Obvenix.Init.strDatabaseCon), cmd As New SQLiteCommand(s, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Sub Appeler(cible As Object, sMethode As String, ParamArray args() As Object)
        cible.GetType().GetMethod(sMethode, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(cible, args)
    End Sub

    ''' <summary>
    ''' Lance l'action ; chaque fenêtre modale qui devient active (dialogue ou boîte de message, la même
    ''' fenêtre redevenue active comptant de nouveau) reçoit la réponse suivante, jouée hors du minuteur.
    ''' Rend les titres des fenêtres vues.
    ''' </summary>
    Private Shared Function AvecDialogues(action As Action, ParamArray reponses() As Action(Of Form)) As List(Of String)
        Dim vues As New List(Of Form)
        Using t As New Timer With {.Interval = 150}
            AddHandler t.Tick, Sub()
                                   Dim fm As Form = If(Form.ActiveForm IsNot Nothing AndAlso Form.ActiveForm.Modal, Form.ActiveForm, Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal))
                                   If fm Is Nothing OrElse (vues.Count > 0 AndAlso vues.Last() Is fm) OrElse vues.Count >= reponses.Length Then Return
                                   vues.Add(fm)
                                   Dim r As Action(Of Form) = reponses(vues.Count - 1)
                                   fm.BeginInvoke(Sub() r(fm))
                               End Sub
            t.Start()
            action()
        End Using
        ' Finalisé avec son propriétaire (au déchargement des tests), un dialogue fermé le remet en page sous Mono, polices libérées : on l'en détache.
        vues.ForEach(Sub(x) x.Owner = Nothing)
        Return vues.Select(Function(x) x.GetType().Name).ToList()
    End Function

    Private Shared ReadOnly OK As Action(Of Form) = Sub(fm) fm.DialogResult = DialogResult.OK
    Private Shared ReadOnly Annuler As Action(Of Form) = Sub(fm) fm.DialogResult = DialogResult.Cancel

    Private Shared Function Reference(sMode As String) As Obvenix.FORM_Référence
        Dim r As Obvenix.FORM_Référence = Obvenix.My.MyProject.Forms.FORM_Référence
        r.Tag = sMode
        r.Show()
        Application.DoEvents()
        Return r
    End Function

    ''' <summary>
    ''' Réponse au dialogue de région ou d'appellation : le nom saisi, puis OK.
    ''' </summary>
    Private Shared Function Nommer(sNom As String) As Action(Of Form)
        Return Sub(fm)
                   If TypeOf fm Is Obvenix.FORM_Region Then CType(fm, Obvenix.FORM_Region).TXT_Region.Text = sNom Else CType(fm, Obvenix.FORM_Appellation).TXT_Appellation.Text = sNom
                   CType(fm.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Le dialogue du vin ouvert pour un nouveau vin, son domaine et son pays saisis.
    ''' </summary>
    Private Shared Function NouveauVin() As Obvenix.FORM_Vin
        Dim v As Obvenix.FORM_Vin = Obvenix.My.MyProject.Forms.FORM_Vin
        v.Tag = "AddVin"
        v.Show()
        v.CB_Pays.SelectedIndex = 0
        v.TXT_Domaine.Text = "domaine Z"
        Return v
    End Function

    ''' <summary>
    ''' Réponse au dialogue de la référence : Rouge, le premier format, 2019, puis Ajouter.
    ''' </summary>
    Private Shared ReadOnly Remplir2019 As Action(Of Form) = Sub(fm)
                                                                 Dim r As Obvenix.FORM_Référence = fm
                                                                 r.CB_Couleur.SelectedValue = 6L
                                                                 r.CB_Format.SelectedIndex = 0
                                                                 r.TXT_Millesime.Text = "2019"
                                                                 r.BT_OK.PerformClick()
                                                             End Sub

    ' ---- Vins ----

    <Fact>
    Public Sub Vin_Modifie_AvecNotesEnGras()
        Dim v As New Obvenix.FORM_Vin With {.Tag = "UpdateVin"}
        v.Show()
        v.TXT_Proprio.Text = "Jean Martin"
        v.TXT_Complements.Text = "Vin de garde"
        v.TXT_Complements.SelectAll()
        Appeler(v, "BoldToolStripMenuItem_Click", v, EventArgs.Empty)
        v.BT_OK.PerformClick()
        Assert.Equal("Jean Martin", Sql("SELECT Proprio FROM t_Vins WHERE N_vin = 1"))
        Assert.Contains("\b Vin de garde", CStr(Sql("SELECT Complements FROM t_Vins WHERE N_vin = 1")))
    End Sub

    <Fact>
    Public Sub Vin_Regles_NomPaysEtDoublon()
        Dim v As New Obvenix.FORM_Vin With {.Tag = "AddVin"}
        v.Show()
        Assert.False(v.IsVinValid())
        v.CB_Pays.SelectedIndex = 0
        v.TXT_Domaine.Text = "  domaine A"
        Assert.False(v.IsVinValid())
        v.TXT_Domaine.Text = "domaine Z"
        Assert.True(v.IsVinValid())
    End Sub

    <Fact>
    Public Sub Vin_Nouveau_SansReference_AnnuleApresConfirmation()
        Dim v As Obvenix.FORM_Vin = NouveauVin()
        Dim bFermer As Action(Of Form) = Sub(fm) CType(fm, Obvenix.FORM_Référence).BT_Annuler.PerformClick()
        ' Fermer, puis Annuler à la question : la référence reste ouverte ; Fermer de nouveau, OK.
        Dim vues As List(Of String) = AvecDialogues(Sub() v.BT_OK.PerformClick(), bFermer, Annuler, bFermer, OK)
        Assert.Equal({"FORM_Référence", "MessageBoxForm", "FORM_Référence", "MessageBoxForm"}, vues)
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM t_Vins"))
        Assert.False(v.Visible)
    End Sub

    ''' <summary>
    ''' Un nouveau vin, son millésime ajouté puis son achat abandonné (Fermer quand même) : le vin, sans millésime,
    ''' est retiré, et la boîte le dit.
    ''' </summary>
    <Fact>
    Public Sub Vin_Nouveau_AchatAbandonne_VinRetireEtAnnonce()
        Dim v As Obvenix.FORM_Vin = NouveauVin()
        Dim sTitre As String = Nothing
        Dim vues As List(Of String) = AvecDialogues(Sub() v.BT_OK.PerformClick(), Remplir2019, OK,
                                                    Sub(fm) CType(fm, Obvenix.FORM_Achat).BT_FermerAchat.PerformClick(), OK,
                                                    Sub(fm)
                                                        sTitre = fm.Text
                                                        OK(fm)
                                                    End Sub)
        Assert.Equal({"FORM_Référence", "MessageBoxForm", "FORM_Achat", "MessageBoxForm", "MessageBoxForm"}, vues)
        Assert.Equal("Vin supprimé", sTitre)
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM t_Vins"))
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM t_References"))
        Assert.False(v.Visible)
    End Sub

    <Fact>
    Public Sub Vin_ModifieEnPremiereLigne_PanneauxDeSaReference()
        Assert.Equal(1, f.DG_CaveListeContenu.Rows(0).Cells("N_ref").Value)
        AvecDialogues(Sub() Appeler(f, "TSI_ModifierVin_Click", f, EventArgs.Empty), Sub(fm) CType(fm, Obvenix.FORM_Vin).BT_OK.PerformClick())
        Assert.Equal({2, 0}, {f.bs_VinsAchat.Count, f.bs_VinsConsom.Count})
    End Sub

    <Fact>
    Public Sub Vin_Supprime_AvecSesReferences()
        AvecDialogues(Sub() Appeler(f, "TSI_SupprimerVin_Click", f, EventArgs.Empty), OK)
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM t_Vins"))
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM t_References WHERE N_vin = 1"))
        Assert.Equal("Château B", f.DG_CaveListeContenu.CurrentRow.Cells("Domaine").Value)
    End Sub

    <Fact>
    Public Sub LienDesNotes_OuvertParLOuvreurDuBureau()
        ' Un ouvreur de remplacement, premier du PATH, note l'adresse reçue.
        Dim sTrace As String = IO.Path.Combine(sDossier, "ouvert.txt")
        IO.File.WriteAllText(IO.Path.Combine(sDossier, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & sTrace & """" & vbLf)
        Process.Start("chmod", "+x """ & IO.Path.Combine(sDossier, "xdg-open") & """").WaitForExit()
        Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", sDossier & IO.Path.PathSeparator & sPath)
        Try
            Appeler(New Obvenix.FORM_Vin, "Link_Clicked", Nothing, New LinkClickedEventArgs("http://example.org/vin"))
            Dim t As Date = Date.Now.AddSeconds(10)
            Do Until IO.File.Exists(sTrace) AndAlso IO.File.ReadAllText(sTrace) <> "" OrElse Date.Now > t
                Threading.Thread.Sleep(50)
            Loop
            Assert.Equal("http://example.org/vin", IO.File.ReadAllText(sTrace).Trim())
        Finally
            Environment.SetEnvironmentVariable("PATH", sPath)
        End Try
    End Sub

    ' ---- Références ----

    <Fact>
    Public Sub Reference_Modifiee_GardeRegionAppellationEtCepages()
        Sql("INSERT INTO t_RefCep (N_ref, TauxCep, N_cep) VALUES (1, 60, 14)") ' Merlot 60 %
        Dim r As Obvenix.FORM_Référence = Reference("UpdateReference")
        Assert.Equal("Bordeaux", r.TXT_Region.Text)
        Assert.Equal("Margaux", r.TXT_Appellation.Text)
        r.TXT_Cuvee.Text = "Grand vin"
        r.BT_OK.PerformClick()
        Assert.Equal("Grand vin", Sql("SELECT Cuvee FROM t_References WHERE N_ref = 1"))
        Assert.Equal(3L, Sql("SELECT N_region FROM t_References WHERE N_ref = 1"))
        Assert.Equal(14L, Sql("SELECT N_cep FROM t_RefCep WHERE N_ref = 1"))
    End Sub

    ''' <summary>
    ''' Modifier la référence, puis la liste des régions ne se recharge pas (une région que la base a reçue
    ''' d'ailleurs, qui ne diffère que par la casse) : le message, puis les filtres de la liste répondent.
    ''' </summary>
    <Fact>
    Public Sub Reference_ModifieeRechargementEnEchec_LesFiltresRepondent()
        Dim vues As List(Of String) = AvecDialogues(Sub() Appeler(f, "TSI_ModifierReference_Click", f, EventArgs.Empty),
                                                    Sub(fm)
                                                        Sql("INSERT INTO t_Regions (Region, N_pays) VALUES ('bordeaux', 1)")
                                                        CType(fm, Obvenix.FORM_Référence).BT_Annuler.PerformClick()
                                                    End Sub, OK)
        Assert.Equal({"FORM_Référence", "MessageBoxForm"}, vues)
        f.CB_Région.SelectedIndex = f.CB_Région.FindStringExact("Bourgogne")
        Assert.Equal({2L}, f.bs_CaveListeContenu.Cast(Of DataRowView).Select(Function(r) CLng(r("N_ref"))).ToArray())
    End Sub

    <Fact>
    Public Sub Cepage_NomChoisiEnregistreSonNumero()
        Dim r As Obvenix.FORM_Référence = Reference("UpdateReference")
        Dim c As DataGridViewCell = r.DG_Cepages.Rows(r.DG_Cepages.NewRowIndex).Cells("CepageDataGridViewComboBoxColumn")
        Assert.Equal(2L, c.ParseFormattedValue("Cabernet Franc", c.InheritedStyle, Nothing, Nothing))
    End Sub

    ''' <summary>
    ''' Un taux sans cépage : quitter la ligne, ou la grille pour Ajouter ou d'un clic sur une zone de texte
    ''' (un message par clic), montre le message et garde l'utilisateur sur la ligne ; un taux retapé puis
    ''' abandonné (Échap) n'y change rien.
    ''' </summary>
    <Fact>
    Public Sub Cepage_TauxSansCepage_RefuseAvantDeQuitterLaLigne()
        Dim r As Obvenix.FORM_Référence = Reference("AddReference")
        Dim g As DataGridView = r.DG_Cepages
        g.CurrentCell = g.Item(2, 0)
        Saisir(g, "TauxCepDataGridViewTextBoxColumn", 0, "30")
        Assert.Equal(2, AvecDialogues(Sub()
                                          g.CurrentCell = g.Item(1, 1)
                                          g.Focus() ' rendu à la grille quand la fenêtre redevient active
                                          r.BT_OK.Select()
                                      End Sub, OK, OK).Count)
        Assert.Equal(0, g.CurrentCell.RowIndex)
        Assert.Same(g, r.ActiveControl)
        Application.DoEvents()
        Assert.Single(AvecDialogues(Sub() Presser(r.TXT_Cuvee, 5, 5), OK, OK))
        Application.DoEvents()
        g.BeginEdit(True)
        g.EditingControl.Text = "5"
        g.EditingControl.Focus()
        Appeler(g, "ProcessDialogKey", Keys.Escape)
        Assert.Single(AvecDialogues(Sub() Presser(r.BT_OK, 5, 5), OK, OK))
        Assert.Same(g, r.ActiveControl)
    End Sub

    ''' <summary>
    ''' Un taux de 150 laissé dans sa cellule ouverte : un clic sur une zone de texte montre un seul message (Mono
    ''' termine l'édition en quittant la grille, puis la grille est validée) ; le taux corrigé est enregistré.
    ''' </summary>
    <Fact>
    Public Sub Cepage_TauxInvalideLaisseOuvert_UnMessageParClicPuisCorrige()
        Sql("INSERT INTO t_RefCep (N_ref, TauxCep, N_cep) VALUES (1, 70, 14)")
        Dim r As Obvenix.FORM_Référence = Reference("UpdateReference")
        Dim g As DataGridView = r.DG_Cepages
        g.CurrentCell = g.Item("TauxCepDataGridViewTextBoxColumn", 0)
        g.BeginEdit(True)
        g.EditingControl.Text = "150"
        g.EditingControl.Focus()
        Assert.Single(AvecDialogues(Sub() Presser(r.TXT_Cuvee, 5, 5), OK, OK, OK, OK))
        Application.DoEvents()
        Saisir(g, "TauxCepDataGridViewTextBoxColumn", 0, "50")
        r.BT_OK.PerformClick()
        Assert.Equal("50", Sql("SELECT TauxCep FROM t_RefCep WHERE N_ref = 1"))
    End Sub

    ''' <summary>
    ''' La ligne courante supprimée (en-tête de ligne, puis Suppr) part seule ; la nouvelle ligne prise
    ''' ensuite l'est à la cellule choisie, et Enregistrer garde les autres cépages, sans erreur.
    ''' </summary>
    <Fact>
    Public Sub Cepage_LigneCouranteSupprimee_LesAutresEnregistres()
        Sql("INSERT INTO t_RefCep (N_ref, TauxCep, N_cep) VALUES (1, 15, 3), (1, 70, 14), (1, 15, 20)")
        Dim r As Obvenix.FORM_Référence = Reference("UpdateReference")
        Dim g As DataGridView = r.DG_Cepages
        g.CurrentCell = g.Item(2, 2)
        g.Rows(2).Selected = True
        Appeler(g, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal(3, g.Rows.Count) ' Cabernet Sauvignon, Merlot, nouvelle ligne
        g.CurrentCell = g.Item(2, 2)
        Assert.Equal(New Point(2, 2), g.CurrentCellAddress)
        ' Un taux hors de 0 à 100 y est refusé, la nouvelle ligne gardée ; vidé, il est accepté.
        Assert.Single(AvecDialogues(Sub() Saisir(g, "TauxCepDataGridViewTextBoxColumn", 2, "150"), OK, OK))
        Assert.Empty(AvecDialogues(Sub() Saisir(g, "TauxCepDataGridViewTextBoxColumn", 2, ""), OK))
        Assert.Empty(AvecDialogues(Sub() r.BT_OK.PerformClick(), OK, OK))
        Assert.Equal("3:15,14:70", Sql("SELECT group_concat(N_cep || ':' || TauxCep) FROM t_RefCep WHERE N_ref = 1"))
    End Sub

    ''' <summary>
    ''' Cépages d'autres références en base : la grille ne montre que ceux de la référence, et les cépages
    ''' saisis (nouvelle ligne, puis la suivante au clic, puis une par Entrée après le taux) sont
    ''' enregistrés, pour deux millésimes de suite.
    ''' </summary>
    <Fact>
    Public Sub Reference_AjouteeAvecTroisCepages_ParmiDAutres()
        Sql("INSERT INTO t_RefCep (N_ref, TauxCep, N_cep) VALUES (1, 60, 14), (1, 40, 2), (2, 100, 5)")
        Dim r As Obvenix.FORM_Référence = Nothing
        Assert.Empty(AvecDialogues(Sub() r = Reference("AddReference"), OK))
        Dim g As DataGridView = r.DG_Cepages
        Dim achat As Action(Of Form) = Sub(fm)
                                           Dim a As Obvenix.FORM_Achat = fm
                                           a.NUM_QteAchat.Value = 6
                                           a.BT_AjouterAchat.PerformClick()
                                           a.BT_FermerAchat.PerformClick()
                                       End Sub
        For Each sMillesime As String In {"2019", "2020"}
            r.CB_Couleur.SelectedValue = 6L
            r.CB_Format.SelectedIndex = 0
            r.TXT_Millesime.Text = sMillesime
            g.CurrentCell = g.Item(1, 0)
            Saisir(g, "CepageDataGridViewComboBoxColumn", 0, If(sMillesime = "2019", "Merlot", "Malbec"))
            Saisir(g, "TauxCepDataGridViewTextBoxColumn", 0, "60")
            g.CurrentCell = g.Item(1, 1)
            Saisir(g, "CepageDataGridViewComboBoxColumn", 1, "Cabernet Franc")
            Saisir(g, "TauxCepDataGridViewTextBoxColumn", 1, "30")
            Appeler(g, "ProcessEnterKey", Keys.Enter)
            Saisir(g, "CepageDataGridViewComboBoxColumn", 2, "Petit Verdot")
            Saisir(g, "TauxCepDataGridViewTextBoxColumn", 2, "10")
            Appeler(g, "ProcessEnterKey", Keys.Enter)
            AvecDialogues(Sub() r.BT_OK.PerformClick(), OK, achat)
        Next
        Assert.Equal("14:60,2:30,20:10", Sql("SELECT group_concat(c.N_cep || ':' || c.TauxCep) FROM t_RefCep c JOIN t_References r ON c.N_ref = r.N_ref WHERE r.Millesime = 2019"))
        Assert.Equal("11:60,2:30,20:10", Sql("SELECT group_concat(c.N_cep || ':' || c.TauxCep) FROM t_RefCep c JOIN t_References r ON c.N_ref = r.N_ref WHERE r.Millesime = 2020"))
    End Sub

    <Fact>
    Public Sub Reference_Modifiee_CepagesAffichesPuisModifiesEtAjoutes()
        Sql("INSERT INTO t_RefCep (N_ref, TauxCep, N_cep) VALUES (1, 60, 14), (1, 40, 2), (2, 100, 5)")
        Dim r As Obvenix.FORM_Référence = Reference("UpdateReference")
        Dim g As DataGridView = r.DG_Cepages
        Assert.Equal({14L, 2L}, g.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).Select(Function(x) x.Cells("CepageDataGridViewComboBoxColumn").Value))
        g.CurrentCell = g.Item(2, 1)
        Saisir(g, "TauxCepDataGridViewTextBoxColumn", 1, "30")
        ' Une ligne ajoutée depuis la première, le cépage d'abord, puis une autre, le taux d'abord : chacune à
        ' la cellule choisie, sans message.
        g.CurrentCell = g.Item(1, 0)
        Saisir(g, "CepageDataGridViewComboBoxColumn", 2, "Petit Verdot")
        Assert.Equal(New Point(1, 2), g.CurrentCellAddress)
        Saisir(g, "TauxCepDataGridViewTextBoxColumn", 2, "10")
        Assert.Empty(AvecDialogues(Sub()
                                       Saisir(g, "TauxCepDataGridViewTextBoxColumn", 3, "5")
                                       Saisir(g, "CepageDataGridViewComboBoxColumn", 3, "Malbec")
                                   End Sub, OK))
        Assert.Equal(5, g.Rows.Count)
        r.BT_OK.PerformClick()
        Assert.Equal("14:60,2:30,20:10,11:5", Sql("SELECT group_concat(N_cep || ':' || TauxCep) FROM t_RefCep WHERE N_ref = 1"))
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM t_RefCep WHERE N_ref = 2"))
    End Sub

    <Fact>
    Public Sub Reference_Regles_CouleurFormatEtMillesime()
        Dim r As Obvenix.FORM_Référence = Reference("AddReference")
        Assert.False(r.IsReferenceValid())
        r.CB_Couleur.SelectedValue = 6L
        r.CB_Format.SelectedIndex = 0
        r.TXT_Millesime.Text = "999"
        Assert.False(r.IsReferenceValid())
    End Sub

    ''' <summary>
    ''' Après un millésime ajouté, couleur et format repartent vides : le suivant, sans eux, est refusé.
    ''' </summary>
    <Fact>
    Public Sub Reference_AjouteePuisSuivante_CouleurEtFormatAChoisir()
        Dim r As Obvenix.FORM_Référence = Reference("AddReference")
        Dim achat As Action(Of Form) = Sub(fm)
                                           Dim a As Obvenix.FORM_Achat = fm
                                           a.NUM_QteAchat.Value = 6
                                           a.BT_AjouterAchat.PerformClick()
                                           a.BT_FermerAchat.PerformClick()
                                       End Sub
        r.CB_Couleur.SelectedValue = 6L
        r.CB_Format.SelectedIndex = 1
        r.TXT_Millesime.Text = "2019"
        AvecDialogues(Sub() r.BT_OK.PerformClick(), OK, achat)
        Assert.Equal({"", ""}, {r.CB_Couleur.Text, r.CB_Format.Text})
        r.TXT_Millesime.Text = "2020"
        Assert.Empty(AvecDialogues(Sub() r.BT_OK.PerformClick(), OK, achat))
        Assert.Equal({Obvenix.My.Resources.Lang.CouleurInvalide, Obvenix.My.Resources.Lang.FormatInvalide}, {r.ErrorProvider1.GetError(r.CB_Couleur), r.ErrorProvider1.GetError(r.CB_Format)})
        Assert.Equal("6 " & r.CB_Format.Items(1)("Format"), Sql("SELECT group_concat(N_couleur || ' ' || Format) FROM t_References WHERE Millesime >= 2019"))
    End Sub

    <Fact>
    Public Sub Reference_Ajoutee_PuisAchatApresUnRefus()
        Dim r As Obvenix.FORM_Référence = Reference("AddReference")
        r.LIST_Regions.SelectedValue = 3L
        Appeler(r, "LIST_Regions_DoubleClick", r, EventArgs.Empty)
        r.LIST_Appellations.SelectedValue = 13L
        Appeler(r, "LIST_Appellations_DoubleClick", r, EventArgs.Empty)
        r.CB_Couleur.SelectedValue = 6L
        r.CB_Format.SelectedIndex = 0
        r.TXT_Millesime.Text = "2019"
        Dim nApresRefus As Object = Nothing
        Dim achat As Action(Of Form) = Sub(fm)
                                           Dim a As Obvenix.FORM_Achat = fm
                                           a.BT_AjouterAchat.PerformClick() ' quantité 0 : refusé
                                           nApresRefus = Sql("SELECT COUNT(*) FROM t_VinsAchat")
                                           a.NUM_Prix.Value = 12.5D
                                           a.NUM_QteAchat.Controls.OfType(Of TextBox)().Single().Text = "6" ' tapée
                                           a.BT_AjouterAchat.PerformClick()
                                           a.BT_FermerAchat.PerformClick()
                                       End Sub
        AvecDialogues(Sub() r.BT_OK.PerformClick(), achat, OK)
        Assert.Equal(3L, nApresRefus)
        Assert.Equal(13L, Sql("SELECT N_appellation FROM t_References WHERE N_vin = 1 AND Millesime = 2019"))
        Assert.Equal("6 à 12.5", Sql("SELECT a.QteAchat || ' à ' || a.Prix FROM t_VinsAchat a JOIN t_References r ON a.N_ref = r.N_ref WHERE r.Millesime = 2019"))
    End Sub

    ''' <summary>
    ''' Un millésime ajouté, son achat abandonné (Fermer quand même : le millésime est retiré), puis Fermer : la
    ''' fenêtre principale, que Mono peut ne pas activer de nouveau, rend le clavier à la liste cliquée.
    ''' </summary>
    <Fact>
    Public Sub Reference_AjouteePuisAchatAbandonne_ClavierALaListe()
        Dim vues As List(Of String) = AvecDialogues(Sub() Appeler(f, "TSI_AjouterReference_Click", f, EventArgs.Empty), Remplir2019, OK,
                                                    Sub(fm) CType(fm, Obvenix.FORM_Achat).BT_FermerAchat.PerformClick(), OK,
                                                    Sub(fm) CType(fm, Obvenix.FORM_Référence).BT_Annuler.PerformClick())
        Assert.Equal({"FORM_Référence", "MessageBoxForm", "FORM_Achat", "MessageBoxForm", "FORM_Référence"}, vues)
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM t_References"))
        Cliquer(f.DG_CaveListeContenu, 1)
        Assert.True(f.DG_CaveListeContenu.Focused)
    End Sub

    <Fact>
    Public Sub Reference_Supprimee_AvecSesAchats()
        AvecDialogues(Sub() Appeler(f, "TSI_SupprimerReference_Click", f, EventArgs.Empty), OK)
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM t_References WHERE N_ref = 1"))
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM t_VinsAchat WHERE N_ref = 1"))
    End Sub

    <Fact>
    Public Sub Region_AjouteeModifieeSupprimee_DepuisLaReference()
        Dim r As Obvenix.FORM_Référence = Reference("AddReference")
        AvecDialogues(Sub() Appeler(r, "BT_AjouterRégion_Click", r, EventArgs.Empty),
                      Nommer("cotes catalanes"))
        Dim n As Long = Sql("SELECT N_region FROM t_Regions WHERE Region = 'Cotes catalanes' AND N_pays = 1")
        r.LIST_Regions.SelectedValue = n
        AvecDialogues(Sub() Appeler(r, "BT_ModifierRégion_Click", r, EventArgs.Empty),
                      Nommer("Roussillon"))
        Assert.Equal("Roussillon", Sql("SELECT Region FROM t_Regions WHERE N_region = " & n))
        r.LIST_Regions.SelectedValue = n
        AvecDialogues(Sub() Appeler(r, "TSI_SupprimerRegion_Click", r, EventArgs.Empty), OK)
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM t_Regions WHERE N_region = " & n))
    End Sub

    <Fact>
    Public Sub Appellation_AjouteeDansLaRegionChoisie_PuisSupprimee()
        Dim r As Obvenix.FORM_Référence = Reference("AddReference")
        r.LIST_Regions.SelectedValue = 3L
        Appeler(r, "LIST_Regions_DoubleClick", r, EventArgs.Empty)
        AvecDialogues(Sub() Appeler(r, "BT_AjouterAppellation_Click", r, EventArgs.Empty),
                      Nommer("fronsac"))
        Assert.Equal(3L, Sql("SELECT N_region FROM t_Appellations WHERE Appellation = 'Fronsac'"))
        ' La région choisie reste sélectionnée, sa liste d'appellations montre la nouvelle.
        Assert.Equal("Bordeaux", r.LIST_Regions.Text)
        r.LIST_Appellations.SelectedIndex = r.LIST_Appellations.FindStringExact("Fronsac")
        AvecDialogues(Sub() Appeler(r, "TSI_SupprimerAppellation_Click", r, EventArgs.Empty), OK)
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM t_Appellations WHERE Appellation = 'Fronsac'"))
    End Sub

    ' ---- Achats de la grille ----

    <Fact>
    Public Sub Achat_SupprimeDansLaGrille_StockEtValeurMisAJour()
        AvecDialogues(Sub() Appeler(f, "BN_VinsAchat_DeleteItem_Click", f, EventArgs.Empty), OK)
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM t_VinsAchat WHERE N_ref = 1"))
        Assert.Equal("17", f.TXT_NB.Text)
    End Sub

    ''' <summary>
    ''' Saisie d'une cellule comme au clavier : édition, valeur, validation de la cellule.
    ''' </summary>
    Private Shared Sub Saisir(g As DataGridView, sColonne As String, ligne As Integer, valeur As Object)
        g.CurrentCell = g.Item(sColonne, ligne)
        g.BeginEdit(True)
        If TypeOf g.EditingControl Is DateTimePicker Then CType(g.EditingControl, DateTimePicker).Value = valeur Else g.EditingControl.Text = valeur
        g.EndEdit()
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (sNom As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11.so.6" (d As IntPtr, w As IntPtr, iRevert As Integer, t As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (d As IntPtr) As Integer

    ''' <summary>
    ''' La fenêtre activée comme par le gestionnaire de fenêtres : le focus X lui est donné (elle est
    ''' alors la fenêtre active), puis elle reçoit WM_ACTIVATE.
    ''' </summary>
    Private Shared Sub Activer(fm As Form)
        Dim d As IntPtr = XOpenDisplay(IntPtr.Zero)
        XSetInputFocus(d, fm.Handle, 1, IntPtr.Zero)
        XCloseDisplay(d)
        Application.DoEvents()
        Appeler(fm, "WndProc", Message.Create(fm.Handle, &H6, New IntPtr(1), IntPtr.Zero))
    End Sub

    <Fact>
    Public Sub Achat_AjouteEtModifieDansLaGrille_ApresUnOubliDeQuantite()
        Dim g As DataGridView = f.DG_HistoriqueAchats
        f.BN_VinsAchat_AddNewItem.PerformClick()
        Saisir(g, "DateAchat", 2, New Date(2022, 3, 12))
        Saisir(g, "PrixAchat", 2, "20")
        ' Sans quantité, la ligne est refusée ; OK laisse l'utilisateur dessus pour la corriger, sans second
        ' message quand la fenêtre, déjà active, est activée de nouveau (Mono y resélectionne son contrôle actif).
        Assert.Single(AvecDialogues(Sub()
                                        g.CurrentCell = g.Item(2, 0)
                                        Activer(f)
                                    End Sub, OK, OK))
        Assert.Equal(2, g.CurrentCell.RowIndex)
        Saisir(g, "QteAchat", 2, "4")
        g.CurrentCell = g.Item(2, 0)
        Assert.Equal(20.0, Sql("SELECT Prix FROM t_VinsAchat WHERE N_ref = 1 AND DateAchat LIKE '2022-03-12%' AND QteAchat = 4"))
        Assert.Equal("27", f.TXT_NB.Text)
        Saisir(g, "QteAchat", 0, "5")
        g.CurrentCell = g.Item(2, 1)
        Assert.Equal(5L, Sql("SELECT QteAchat FROM t_VinsAchat WHERE DateAchat LIKE '2020-01-10%'"))
    End Sub

    ' Un nouvel achat dont l'insertion échoue n'est plus nouveau : la grille, filtrée sur la référence, ne le
    ' montre plus, et la saisie suivante modifie l'achat saisi au lieu d'en insérer un autre.
    <Fact>
    Public Sub Achat_InsertionEchouee_LaSaisieSuivanteModifieLAchat()
        Dim g As DataGridView = f.DG_HistoriqueAchats
        Sql("CREATE TRIGGER tr_Refus BEFORE INSERT ON t_VinsAchat BEGIN SELECT RAISE(ABORT, 'refus'); END")
        f.BN_VinsAchat_AddNewItem.PerformClick()
        Saisir(g, "DateAchat", 2, New Date(2022, 3, 12))
        Saisir(g, "QteAchat", 2, "4")
        Assert.Single(AvecDialogues(Sub() g.CurrentCell = g.Item(2, 0), OK))
        Sql("DROP TRIGGER tr_Refus")
        Assert.Equal(2, g.Rows.Count)
        Saisir(g, "QteAchat", 0, "5")
        g.CurrentCell = g.Item(2, 1)
        Assert.Equal("5,6", Sql("SELECT group_concat(QteAchat) FROM t_VinsAchat WHERE N_ref = 1"))
    End Sub

    <Fact>
    Public Sub Achat_PrixInvalideAnnule_LaGrilleResteUtilisable()
        Dim g As DataGridView = f.DG_HistoriqueAchats
        f.BN_VinsAchat_AddNewItem.PerformClick()
        Saisir(g, "DateAchat", 2, New Date(2022, 3, 12))
        ' Annuler sur le message du prix invalide abandonne la nouvelle ligne.
        Assert.Single(AvecDialogues(Sub() Saisir(g, "PrixAchat", 2, "abc"), Annuler, Annuler))
        Assert.Equal(2, g.Rows.Count)
        Assert.True(f.BN_VinsAchat_DeleteItem.Enabled)
        Assert.True(g.Focused)
        Saisir(g, "QteAchat", 0, "5")
        g.CurrentCell = g.Item(2, 1)
        Assert.Equal(5L, Sql("SELECT QteAchat FROM t_VinsAchat WHERE DateAchat LIKE '2020-01-10%'"))
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM t_VinsAchat WHERE N_ref = 1"))
        f.BN_VinsAchat_AddNewItem.PerformClick()
        Saisir(g, "DateAchat", 2, New Date(2022, 3, 12))
        Saisir(g, "PrixAchat", 2, "20")
        Saisir(g, "QteAchat", 2, "4")
        g.CurrentCell = g.Item(2, 0)
        Assert.Equal(20.0, Sql("SELECT Prix FROM t_VinsAchat WHERE N_ref = 1 AND DateAchat LIKE '2022-03-12%' AND QteAchat = 4"))
    End Sub

    <Fact>
    Public Sub Achat_NouveauLaisseVide_AbandonneVersUnAutreAchatOuUnAutreVin()
        Dim g As DataGridView = f.DG_HistoriqueAchats
        f.BN_VinsAchat_AddNewItem.PerformClick()
        ' Un éditeur ouvert puis quitté sans changement ne compte pas comme une saisie.
        For Each sColonne As String In {"LieuAchat", "DateAchat"}
            g.CurrentCell = g.Item(sColonne, 2)
            g.BeginEdit(True)
        Next
        Assert.Empty(AvecDialogues(Sub() g.CurrentCell = g.Item(2, 0), OK))
        Assert.Equal(2, g.Rows.Count)
        Assert.True(f.BN_VinsAchat_DeleteItem.Enabled)
        f.BN_VinsAchat_AddNewItem.PerformClick()
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 2)
        Application.DoEvents()
        Assert.Equal(1, g.Rows.Count)
        Assert.False(f.BN_VinsAchat_DeleteItem.Enabled)
        Assert.Equal(3L, Sql("SELECT COUNT(*) FROM t_VinsAchat"))
    End Sub

    <Fact>
    Public Sub Achat_RefuseAnnule_SaisieAbandonnee()
        Dim g As DataGridView = f.DG_HistoriqueAchats
        ' Annuler sur le message du contrôle : le nouvel achat part sans rien écrire…
        f.BN_VinsAchat_AddNewItem.PerformClick()
        Saisir(g, "PrixAchat", 2, "20")
        Assert.Single(AvecDialogues(Sub() g.CurrentCell = g.Item(2, 1), Annuler))
        Assert.Equal(2, g.Rows.Count)
        Assert.True(f.BN_VinsAchat_DeleteItem.Enabled)
        ' … et un achat existant reprend sa quantité enregistrée ; la saisie suivante le met à jour.
        Saisir(g, "QteAchat", 0, "0")
        Assert.Single(AvecDialogues(Sub() g.CurrentCell = g.Item(2, 1), Annuler))
        Assert.Equal("6", g.Item("QteAchat", 0).FormattedValue)
        Saisir(g, "QteAchat", 1, "4")
        g.CurrentCell = g.Item(2, 0)
        Assert.Equal("6|4", Sql("SELECT group_concat(QteAchat, '|') FROM t_VinsAchat WHERE N_ref = 1"))
    End Sub

    ''' <summary>
    ''' Le bouton de la souris pressé sur un contrôle, comme Mono le reçoit ; le relâcher n'est pas envoyé
    ''' (après un message du contrôle, la boîte l'a pris).
    ''' </summary>
    Private Shared Sub Presser(c As Control, x As Integer, y As Integer)
        Appeler(c, "WndProc", Message.Create(c.Handle, &H201, New IntPtr(1), New IntPtr(y << 16 Or x)))
    End Sub

    ''' <summary>
    ''' Le bouton de la souris pressé sur une ligne de la liste des vins.
    ''' </summary>
    Private Shared Sub Cliquer(l As DataGridView, ligne As Integer)
        Dim r As Rectangle = l.GetCellDisplayRectangle(l.CurrentCell.ColumnIndex, ligne, False)
        Presser(l, r.X + 5, r.Y + 5)
    End Sub

    <Fact>
    Public Sub Achat_EditeurOuvertQuitteParUnClicSurUnAutreVin_ClavierEtSourisSuivent()
        Dim g As DataGridView = f.DG_HistoriqueAchats, l As DataGridView = f.DG_CaveListeContenu
        ' Un nouvel achat de quantité 0, son éditeur ouvert, quitté d'un clic sur l'autre vin : Annuler l'abandonne, et
        ' la liste ne garde pas la souris (le clic suivant, sur le X de la fenêtre, serait le sien).
        f.BN_VinsAchat_AddNewItem.PerformClick()
        Saisir(g, "DateAchat", 2, New Date(2022, 3, 12))
        g.CurrentCell = g.Item("QteAchat", 2)
        g.BeginEdit(True)
        g.EditingControl.Text = "0"
        g.EditingControl.Focus()
        Assert.Single(AvecDialogues(Sub() Cliquer(l, 1), Annuler))
        Application.DoEvents()
        Assert.False(l.Capture)
        Assert.Equal(3L, Sql("SELECT COUNT(*) FROM t_VinsAchat"))
        ' Un achat modifié, son éditeur ouvert, quitté de même : enregistré, et la liste a le clavier, qui suit jusqu'à
        ' la quantité d'une nouvelle dégustation.
        g.CurrentCell = g.Item("LieuAchat", 0)
        g.BeginEdit(True)
        g.EditingControl.Text = "Cave Q"
        g.EditingControl.Focus()
        Cliquer(l, 0)
        Application.DoEvents()
        Assert.Equal("Cave Q", Sql("SELECT LieuAchat FROM t_VinsAchat WHERE N_ref = 2"))
        Assert.True(l.Focused)
        Appeler(f, "BN_VinsConsommés_AddNewItem_Click", f, EventArgs.Empty)
        Assert.True(f.NUM_QtéConsommée.ContainsFocus)
        Appeler(f, "BN_VinsConsommés_Annuler_Click", f, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' L'éditeur de la quantité quitté d'un clic sur Invités, la fenêtre (active) activée de nouveau après le message
    ''' comme le fait le gestionnaire de fenêtres : une quantité illisible donne un seul message, et OK garde l'éditeur ;
    ''' 0 puis Annuler reprend 12, et Invités (dans deux conteneurs imbriqués) garde le clavier.
    ''' </summary>
    <Fact>
    Public Sub Achat_RefuseParUnClicSurLesInvites_UnMessagePuisClavierAuxInvites()
        Dim g As DataGridView = f.DG_HistoriqueAchats
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 2)
        Activer(f)
        g.CurrentCell = g.Item("QteAchat", 0)
        g.BeginEdit(True)
        g.EditingControl.Text = "x"
        g.EditingControl.Focus()
        Dim clic As Action = Sub()
                                 Presser(f.TXT_Invités, 5, 5)
                                 Activer(f)
                             End Sub
        Assert.Single(AvecDialogues(clic, OK, OK, OK, OK))
        g.EditingControl.Text = "0"
        Assert.Single(AvecDialogues(clic, Annuler, Annuler))
        Assert.True(f.TXT_Invités.Focused)
        Assert.Equal(12L, Sql("SELECT QteAchat FROM t_VinsAchat WHERE N_ref = 2"))
        Appeler(f, "BN_VinsConsommés_Annuler_Click", f, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Achat_ReglesDeSaisie_PrixEtQuantite()
        Dim g As DataGridView = f.DG_HistoriqueAchats
        Dim cPrix As Integer = g.Columns("PrixAchat").Index, cQte As Integer = g.Columns("QteAchat").Index
        g.Item(cPrix, 0).Value = -1D
        Assert.True(f.Prix_Vérif(cPrix, 0))
        g.Item(cPrix, 0).Value = 0D
        Assert.False(f.Prix_Vérif(cPrix, 0))
        g.Item(cQte, 0).Value = 0L
        Assert.True(f.QtéAchat_Vérif(cQte, 0))
        g.Item(cQte, 0).Value = 3L
        Assert.False(f.QtéAchat_Vérif(cQte, 0))
    End Sub

    ' ---- Dégustations ----

    <Fact>
    Public Sub Degustation_Nouvelle_EnregistreeDansLaLimiteDuStock()
        Appeler(f, "BN_VinsConsommés_AddNewItem_Click", f, EventArgs.Empty)
        f.NUM_QtéConsommée.Value = 0
        Dim vues As List(Of String) = AvecDialogues(Sub() Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty), OK)
        f.NUM_QtéConsommée.Value = 13
        vues.AddRange(AvecDialogues(Sub() Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty), OK))
        Assert.Equal(2, vues.Count)
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM t_VinsConsom WHERE N_ref = 1"))
        f.NUM_QtéConsommée.Value = 12
        f.TXT_Mets.Text = "  gibier"
        Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty)
        Assert.Equal("Gibier", Sql("SELECT Mets FROM t_VinsConsom WHERE N_ref = 1 AND QteConsom = 12"))
        Assert.Equal("11", f.TXT_NB.Text)
    End Sub

    <Fact>
    Public Sub Degustation_NouvelleApresUneModification_ControleeSurLeStockSeul()
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 2)
        Application.DoEvents()
        Appeler(f, "ChampsVinsConsommés_GotFocus", f.TXT_Mets, EventArgs.Empty)
        Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty) ' 1 bouteille, inchangée
        Appeler(f, "BN_VinsConsommés_AddNewItem_Click", f, EventArgs.Empty)
        f.NUM_QtéConsommée.Value = 12 ' 11 en stock
        Assert.Single(AvecDialogues(Sub() Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty), OK))
        Appeler(f, "BN_VinsConsommés_Annuler_Click", f, EventArgs.Empty)
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM t_VinsConsom"))
    End Sub

    <Fact>
    Public Sub Degustation_Nouvelle_PartVideApresUneAutre()
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 2)
        Application.DoEvents()
        f.DG_CaveListeContenu.Select()
        Appeler(f, "BN_VinsConsommés_AddNewItem_Click", f, EventArgs.Empty)
        Assert.True(f.NUM_QtéConsommée.Focused)
        Assert.Equal({"", "", "", "0", Date.Today.ToString()}, {f.TXT_Mets.Text, f.TXT_Invités.Text, f.TXT_NotesDégustation.Text, f.NUM_QtéConsommée.Value.ToString(), f.DTP_DateDégustation.Value.ToString()})
        f.NUM_QtéConsommée.Value = 1
        Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty)
        Assert.Equal("|||00|1", Sql("SELECT Mets || '|' || Guests || '|' || NotesDegust || '|' || Rating || Accord || '|' || QteConsom FROM t_VinsConsom WHERE N_ref = 2 ORDER BY DateDegust DESC"))
        ' Après Enregistrer (le focus reste au navigateur), Ajouter : le 0 de la quantité sélectionné, remplacé par la frappe.
        Appeler(f, "BN_VinsConsommés_AddNewItem_Click", f, EventArgs.Empty)
        Assert.True(f.NUM_QtéConsommée.Focused)
        Assert.Equal("0", f.NUM_QtéConsommée.Controls.OfType(Of TextBox)().Single().SelectedText)
        Appeler(f, "BN_VinsConsommés_Annuler_Click", f, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Degustation_AutreReferenceApresLaDerniereDUneAutre_LesSiennes()
        Sql("INSERT INTO t_VinsConsom (N_ref, DateDegust, QteConsom, Mets, Guests, Rating, Accord) VALUES (2, '2022-03-01 00:00:00', 1, 'Gibier', '', 0, 0), (1, '2022-04-01 00:00:00', 1, 'Agneau', '', 0, 0)")
        f.ta_VinsConsom.Fill(f.CaveDataSet.dt_VinsConsom)
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 2)
        Application.DoEvents()
        f.BN_VinsConsommés_MoveLastItem.PerformClick()
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 1)
        Application.DoEvents()
        Assert.Equal({"Agneau", "2"}, {f.TXT_Mets.Text, f.DG_HistoriqueAchats.Rows.Count.ToString()})
        Appeler(f, "BN_VinsConsommés_AddNewItem_Click", f, EventArgs.Empty)
        f.NUM_QtéConsommée.Value = 2
        Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty)
        Assert.Equal(2L, Sql("SELECT COUNT(*) FROM t_VinsConsom WHERE N_ref = 1"))
    End Sub

    <Fact>
    Public Sub Degustation_NouvelleSurUneReferenceSansDegustation_PartVide()
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 2)
        Application.DoEvents()
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 1)
        Application.DoEvents()
        Assert.Equal({"", "", "0"}, {f.TXT_Mets.Text, f.TXT_Invités.Text, f.NUM_QtéConsommée.Text})
        Appeler(f, "BN_VinsConsommés_AddNewItem_Click", f, EventArgs.Empty)
        f.NUM_QtéConsommée.Value = 7
        f.SR_Rating.Value = 2
        f.TXT_Invités.Text = "Zoe"
        Appeler(f, "BN_VinsConsommés_Annuler_Click", f, EventArgs.Empty)
        ' Annulée, la dégustation laisse les champs vides, et rien à supprimer.
        Assert.Equal({"", "0", "0", "False"}, {f.TXT_Invités.Text, f.NUM_QtéConsommée.Value.ToString(), f.SR_Rating.Value.ToString(), f.BN_VinsConsommés_DeleteItem.Enabled.ToString()})
        Appeler(f, "BN_VinsConsommés_AddNewItem_Click", f, EventArgs.Empty)
        Assert.Equal({"", "", "0", Date.Today.ToString()}, {f.TXT_Mets.Text, f.TXT_Invités.Text, f.NUM_QtéConsommée.Value.ToString(), f.DTP_DateDégustation.Value.ToString()})
        f.NUM_QtéConsommée.Value = 2
        f.TXT_Invités.Text = "Paul"
        Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty)
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd 00:00:00") & "|2|Paul", Sql("SELECT DateDegust || '|' || QteConsom || '|' || Guests FROM t_VinsConsom WHERE N_ref = 1"))
    End Sub

    <Fact>
    Public Sub Degustation_ChampSansDegustation_EnOuvreUneSeule()
        Appeler(f, "ChampsVinsConsommés_GotFocus", f.TXT_Mets, EventArgs.Empty)
        Assert.Equal(1, f.bs_VinsConsom.Count)
        f.NUM_QtéConsommée.Value = 1
        Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty)
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM t_VinsConsom WHERE N_ref = 1"))
    End Sub

    <Fact>
    Public Sub Degustation_ModifieeAuDelaDuStockPuisAnnuleeEtSupprimee()
        f.bs_CaveListeContenu.Position = f.bs_CaveListeContenu.Find("N_ref", 2)
        Application.DoEvents()
        Appeler(f, "ChampsVinsConsommés_GotFocus", f.TXT_Mets, EventArgs.Empty)
        f.NUM_QtéConsommée.Value = 13 ' 11 en stock + 1 déjà bue
        AvecDialogues(Sub() Appeler(f, "BN_VinsConsommés_Enregistrer_Click", f, EventArgs.Empty), OK)
        Appeler(f, "BN_VinsConsommés_Annuler_Click", f, EventArgs.Empty)
        Assert.Equal(1L, Sql("SELECT QteConsom FROM t_VinsConsom WHERE N_ref = 2"))
        AvecDialogues(Sub() Appeler(f, "BN_VinsConsommés_DeleteItem_Click", f, EventArgs.Empty), OK)
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM t_VinsConsom"))
    End Sub

End Class
