Imports System.Data.SQLite
Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Entretien : options, menus Configuration et Aide, sauvegardes, restauration, réinitialisation,
''' limite de la version d'évaluation et licence, sur un dossier temporaire et une base vierge
''' (My.Resources.ObvenixDataInit) garnie de neuf vins.
''' </summary>
Public Class MaintenanceJobsTests
    Implements IDisposable

    Private ReadOnly sDossier As String = IO.Path.Combine(IO.Path.GetTempPath(), "MaintenanceJobsTests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly sXMLAvant As String = Obvenix.Init.XMLfullpath
    Private ReadOnly CultureAvant As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
    Private ReadOnly CultureUIAvant As CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
    Private f As Obvenix.FORM_DétailCave

    Public Sub New()
        IO.Directory.CreateDirectory(sDossier)
        Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo("fr-FR")
        Obvenix.Init.XMLfullpath = IO.Path.Combine(sDossier, "BacchSetting.xml")
        IO.File.WriteAllText(Obvenix.Init.XMLfullpath, "<Settings><DBfolder>" & sDossier & "</DBfolder><CultureInfo>fr-FR</CultureInfo>" &
            "<Backup><IsPeriodicBackup>False</IsPeriodicBackup><BackupFrequency>2</BackupFrequency><IsDeleteOldBackup>False</IsDeleteOldBackup>" &
            "<BackupMaxOldness>10</BackupMaxOldness><BackupPath>" & IO.Path.Combine(sDossier, "Backup") & "</BackupPath></Backup><Network><HasProxy>False</HasProxy></Network>" &
            "<Display><Currency>€</Currency><FullScreenDisplay>False</FullScreenDisplay></Display>" &
            "<Maintenance><IsAutomaticUpdate>False</IsAutomaticUpdate><IsLogPerfo>False</IsLogPerfo></Maintenance></Settings>")
        Obvenix.Init.strDatabaseCon = Base(sDossier, "INSERT INTO t_Vins (N_pays, Domaine) VALUES " &
                                           String.Join(", ", Enumerable.Range(1, 9).Select(Function(i) "(1, 'Domaine " & i & "')")))
        ' L'écran d'accueil est fermé depuis le démarrage quand les menus appellent IsDBValid et ImportUserDB.
        Obvenix.Init.frmSplash = New Obvenix.Form_Splash
        Obvenix.Init.frmSplash.Show()
        Obvenix.Init.frmSplash.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Dispose()
        Obvenix.modConstantes.glb_bLicenceVerifiee = False
        Obvenix.Init.XMLfullpath = sXMLAvant
        Threading.Thread.CurrentThread.CurrentCulture = CultureAvant
        Threading.Thread.CurrentThread.CurrentUICulture = CultureUIAvant
        SQLiteConnection.ClearAllPools()
        IO.Directory.Delete(sDossier, True)
    End Sub

    ''' <summary>
    ''' BacchData.db vierge dans le dossier, garnie par sql ; rend sa chaîne de connexion.
    ''' </summary>
    Private Shared Function Base(sDossierBase As String, sql As String) As String
        IO.Directory.CreateDirectory(sDossierBase)
        Dim sBase As String = IO.Path.Combine(sDossierBase, "BacchData.db")
        IO.File.WriteAllBytes(sBase, Obvenix.My.Resources.Resources.ObvenixDataInit)
        Base = "Data source = """ & sBase & """"
        Scalaire(Base, sql)
    End Function

    Private Shared Function Scalaire(sCon As String, sql As String) As Object
        Using cn As New SQLiteConnection(sCon), cmd As New SQLiteCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Reglage(chemin As String) As String
        Return New Global.SettingsManager.Xmlconfig(Obvenix.Init.XMLfullpath, False).Settings(chemin).Value
    End Function

    ''' <summary>
    ''' La fiche principale créée et chargée comme par Init.Main ; on attend la fin de sa tâche de
    ''' fond (sauvegardes), qui lit le fichier de réglages.
    ''' </summary>
    Private Sub Fiche()
        f = New Obvenix.FORM_DétailCave
        Obvenix.Init.f = f
        f.GetType().GetMethod("FORM_DétailCave_Load", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f, EventArgs.Empty})
        Do While f.BackgroundWorker1.IsBusy
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Lance l'action ; chaque fenêtre modale qui s'ouvre reçoit la réponse suivante (une fenêtre
    ''' de trop est fermée). Rend les fenêtres vues, dans l'ordre.
    ''' </summary>
    Private Shared Function AvecDialogues(action As Action, ParamArray reponses() As Action(Of Form)) As List(Of Form)
        Dim vues As New List(Of Form)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Une boîte de message n'est pas dans OpenForms : elle est la fenêtre active.
                                   Dim fm As Form = If(Form.ActiveForm IsNot Nothing AndAlso Form.ActiveForm.Modal, Form.ActiveForm, Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal))
                                   If fm Is Nothing OrElse vues.Contains(fm) Then Return
                                   vues.Add(fm)
                                   If vues.Count <= reponses.Length Then reponses(vues.Count - 1)(fm) Else fm.Close()
                               End Sub
            t.Start()
            action()
        End Using
        Return vues
    End Function

    Private Shared ReadOnly OK As Action(Of Form) = Sub(fm) fm.DialogResult = DialogResult.OK

    ''' <summary>
    ''' « J'accepte », sur la page du contrat comme le fait l'utilisateur.
    ''' </summary>
    Private Shared Sub Accepter(l As Obvenix.Form_Licence)
        l.CtrlOnglet.SelectedIndex = 1
        l.CmdAccepter.PerformClick()
    End Sub

    <Fact>
    Public Sub Options_DossierDeSauvegardeSansChemin_Refuse()
        Using fm As New Obvenix.Form_Pref
            fm.Show()
            fm.TXT_Path.Text = "sauvegardes"
            fm.CHK_Fullscreen.Checked = True
            fm.BT_Valider.PerformClick()
            Assert.Equal(DialogResult.None, fm.DialogResult)
            Assert.NotEqual("", fm.ErrorProvider1.GetError(fm.TXT_Path))
            Assert.Equal({IO.Path.Combine(sDossier, "Backup"), "False"}, {Reglage("Backup/BackupPath"), Reglage("Display/FullScreenDisplay")})
            ' Entrée dans la zone du chemin valide aussi : même refus.
            fm.TXT_Path.Select()
            GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(fm, {Keys.Enter})
            Assert.Equal(DialogResult.None, fm.DialogResult)
        End Using
    End Sub

    ''' <summary>
    ''' Configuration ▸ Options : tout est enregistré, la devise sert aussitôt, le menu « Mise à jour
    ''' automatique » suit la case, la fiche passe en plein écran à l'activation suivante.
    ''' </summary>
    <Fact>
    Public Sub MenuOptions_EnregistreEtApplique()
        Fiche()
        Dim sAutre As String = IO.Path.Combine(sDossier, "Sauvegardes")
        AvecDialogues(Sub() f.TSI_Options.PerformClick(),
                      Sub(fm)
                          Dim p As Obvenix.Form_Pref = CType(fm, Obvenix.Form_Pref)
                          p.TXT_Path.Text = sAutre
                          p.CHK_PeriodicBackup.Checked = True
                          p.NUM_BackupFrequency.Value = 3
                          p.CHK_DeleteOldBackup.Checked = True
                          p.NUM_BackupMaxOldness.Value = 20
                          p.CHK_HasProxy.Checked = True
                          p.CHK_Fullscreen.Checked = True
                          p.CB_Currency.SelectedItem = "CHF"
                          p.CHK_AutomaticUpdate.Checked = True
                          p.CHK_LogPerfOn.Checked = True
                          p.BT_Valider.PerformClick()
                      End Sub)
        Assert.Equal({sAutre, "True", "3", "True", "20", "True", "True", "CHF", "True", "True"},
                     {"Backup/BackupPath", "Backup/IsPeriodicBackup", "Backup/BackupFrequency", "Backup/IsDeleteOldBackup", "Backup/BackupMaxOldness",
                      "Network/HasProxy", "Display/FullScreenDisplay", "Display/Currency", "Maintenance/IsAutomaticUpdate", "Maintenance/IsLogPerfo"}.Select(AddressOf Reglage).ToArray())
        Assert.Equal("CHF", Obvenix.Init.MyCurrency)
        Assert.True(f.TSI_AutomaticUpdate.Checked)

        Obvenix.modConstantes.glb_bLicenceVerifiee = True
        f.GetType().GetMethod("FORM_DétailCave_Activated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f, EventArgs.Empty})
        Assert.Equal(FormWindowState.Maximized, f.WindowState)
    End Sub

    <Fact>
    Public Sub MenuMiseAJourAutomatique_CocheLueEtEnregistree()
        Fiche()
        Assert.False(f.TSI_AutomaticUpdate.Checked)
        f.TSI_AutomaticUpdate.PerformClick()
        Assert.True(Obvenix.Init.IsAutomaticUpdateChecked())
        f.TSI_AutomaticUpdate.PerformClick()
        Assert.Equal("False", Reglage("Maintenance/IsAutomaticUpdate"))
    End Sub

    <Fact>
    Public Sub MenuColonneQte_MasqueLaQuantiteEtLEnregistre()
        Fiche()
        f.QtéToolStripMenuItem.PerformClick()
        Assert.False(f.DG_CaveListeContenu.Columns("QuantiteDetenue").Visible)
        Assert.Equal("False", Reglage("DG_CaveListeContenu/QuantiteDetenue/Visible"))
    End Sub

    ''' <summary>
    ''' Configuration ▸ Langue ▸ English : enregistré avec un message ; la culture ne change qu'au
    ''' démarrage suivant (InitialiseDB).
    ''' </summary>
    <Fact>
    Public Sub Langue_Anglais_AppliqueeAuDemarrageSuivant()
        Fiche()
        Assert.Single(AvecDialogues(Sub() f.TSI_English.PerformClick(), OK))
        Assert.False(f.TSI_French.Checked)
        Assert.Equal("en-US", Reglage("CultureInfo"))
        Assert.Equal("fr-FR", CultureInfo.CurrentUICulture.Name)

        Assert.True(Obvenix.Init.InitialiseDB(False))
        Assert.Equal("en-US", CultureInfo.CurrentUICulture.Name)
    End Sub

    ''' <summary>
    ''' Au démarrage (BackgroundWorker1 → InitialiseBackupSettings) : une copie datée du jour quand
    ''' la dernière a l'âge de la fréquence, aucune sinon ; les copies plus vieilles que l'âge
    ''' maximal sont supprimées.
    ''' </summary>
    <Fact>
    Public Sub SauvegardePeriodique_CopieSelonLaFrequenceEtPurge()
        Dim sSauv As String = IO.Path.Combine(sDossier, "Backup")
        Dim cfg As New Global.SettingsManager.Xmlconfig(Obvenix.Init.XMLfullpath, False)
        cfg.Settings("Backup/IsPeriodicBackup").Value = "True"
        cfg.Settings("Backup/IsDeleteOldBackup").Value = "True"
        cfg.Save(Obvenix.Init.XMLfullpath)
        IO.Directory.CreateDirectory(sSauv)
        For Each jours In {25, 3}
            Dim s As String = IO.Path.Combine(sSauv, "BacchData_" & Now.AddDays(-jours).ToString("yyyyMMdd") & ".db")
            IO.File.WriteAllText(s, "")
            IO.File.SetLastWriteTime(s, Now.AddDays(-jours))
        Next
        Dim sDuJour As String = IO.Path.Combine(sSauv, "BacchData_" & Now.ToString("yyyyMMdd") & ".db")

        Obvenix.Init.InitialiseBackupSettings()
        Assert.Equal({Now.AddDays(-3).ToString("yyyyMMdd"), Now.ToString("yyyyMMdd")},
                     IO.Directory.GetFiles(sSauv).Select(Function(s) IO.Path.GetFileNameWithoutExtension(s).Substring(10)).OrderBy(Function(s) s).ToArray())
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(sDossier, "BacchData.db")), IO.File.ReadAllBytes(sDuJour))

        IO.File.Delete(sDuJour)
        IO.File.SetLastWriteTime(IO.Directory.GetFiles(sSauv).Single(), Now.AddDays(-1))
        Obvenix.Init.InitialiseBackupSettings()
        Assert.False(IO.File.Exists(sDuJour))
    End Sub

    ''' <summary>
    ''' Restauration d'une sauvegarde d'une version antérieure de la base (TSI_BackupRestore_Click :
    ''' copie, IsDBValid, ImportUserDB) sous une culture française : les prix décimaux restent
    ''' des nombres, et le prix moyen est juste.
    ''' </summary>
    <Fact>
    Public Sub Restauration_BaseAnterieure_PrixDecimauxImportes()
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Dim sAncienne As String = Base(IO.Path.Combine(sDossier, "Ancienne"),
            "INSERT INTO t_Vins (N_pays, Domaine) VALUES (1, 'Domaine A'); INSERT INTO t_References (N_vin, N_couleur, Format) VALUES (1, 6, 'Bouteille 75 cl');
             INSERT INTO t_VinsAchat (N_ref, DateAchat, Prix, QteAchat) VALUES (1, '2020-01-01 00:00:00', 12.5, 6), (1, '2021-01-01 00:00:00', 8.75, 3);
             UPDATE APPSETTINGS SET VALUE = '5' WHERE NAME = 'VersionBdd'")
        IO.File.Copy(IO.Path.Combine(sDossier, "Ancienne", "BacchData.db"), IO.Path.Combine(sDossier, "BacchData.db"), True)

        Assert.False(Obvenix.Init.IsDBValid(6, Obvenix.Init.strDatabaseCon))
        Obvenix.My.MyProject.Forms.Form_Import.Show()
        Obvenix.Init.ImportUserDB()
        Obvenix.My.MyProject.Forms.Form_Import.Close()

        Assert.True(Obvenix.Init.IsDBValid(6, Obvenix.Init.strDatabaseCon))
        Assert.Equal("real", Scalaire(Obvenix.Init.strDatabaseCon, "SELECT DISTINCT typeof(Prix) FROM t_VinsAchat"))
        Dim sPrixMoyen As String = CStr(Scalaire(Obvenix.Init.strDatabaseCon, "SELECT VALUE FROM APPSETTINGS WHERE NAME = 'r_PrixMoyen'"))
        Assert.Equal(11.25, CDbl(Scalaire(Obvenix.Init.strDatabaseCon, "SELECT PrixMoyen FROM (" & sPrixMoyen & ")")))
    End Sub

    ''' <summary>
    ''' Base de données ▸ Réinitialiser, « ouvrir une base existante » : un dossier sans base est
    ''' refusé, un dossier qui en a une devient celui du programme.
    ''' </summary>
    <Fact>
    Public Sub Reinitialiser_OuvrirUneAutreBase()
        Fiche()
        Dim sVide As String = IO.Path.Combine(sDossier, "Vide")
        Dim sAutre As String = IO.Path.Combine(sDossier, "Autre")
        Dim sConAutre As String = Base(sAutre, "INSERT INTO t_Vins (N_pays, Domaine) VALUES (1, 'Domaine Z')")
        Dim sErreur As String = Nothing
        Dim vues = AvecDialogues(Sub() f.TSI_ReinitDB.PerformClick(),
                                 Sub(fm)
                                     Dim d As Obvenix.Form_InitBdd = CType(fm, Obvenix.Form_InitBdd)
                                     d.RB_Open.Checked = True
                                     d.TXT_Path.Text = sVide
                                     d.OK_Button.PerformClick()
                                     sErreur = d.ErrorProvider1.GetError(d.TXT_Path)
                                     d.TXT_Path.Text = sAutre
                                     d.OK_Button.PerformClick()
                                 End Sub, OK)
        Assert.Equal(2, vues.Count)
        Assert.NotEqual("", sErreur)
        Assert.Equal(sAutre, Reglage("DBfolder"))
        Assert.Equal(sConAutre, Obvenix.Init.strDatabaseCon)
    End Sub

    ''' <summary>
    ''' Copie non enregistrée : avec 9 vins, un message puis le dialogue du vin ; avec 10, un message
    ''' et rien d'autre.
    ''' </summary>
    <Fact>
    Public Sub AjouterUnVin_LimiteADixVins()
        Fiche()
        Dim vues = AvecDialogues(Sub() f.BT_AjouterVin.PerformClick(), OK, Sub(fm) fm.Close())
        Assert.IsType(Of Obvenix.FORM_Vin)(vues(1))

        Scalaire(Obvenix.Init.strDatabaseCon, "INSERT INTO t_Vins (N_pays, Domaine) VALUES (1, 'Domaine 10')")
        Assert.Single(AvecDialogues(Sub() f.BT_AjouterVin.PerformClick(), OK))
    End Sub

    ''' <summary>
    ''' Aide ▸ Acheter une licence : contrat accepté, adresse vérifiée, clé d'authentification créée
    ''' et enregistrée ; rouvert par le menu, le contrat peut de nouveau être accepté.
    ''' </summary>
    <Fact>
    Public Sub Licence_ContratEtCleDAuthentification()
        Fiche()
        Dim bAccepterVisible As Boolean
        AvecDialogues(Sub() f.TSI_Buy.PerformClick(), Sub(fm)
                                                          Accepter(CType(fm, Obvenix.Form_Licence))
                                                          fm.Close()
                                                      End Sub)
        AvecDialogues(Sub() f.TSI_Buy.PerformClick(), Sub(fm)
                                                          CType(fm, Obvenix.Form_Licence).CtrlOnglet.SelectedIndex = 1
                                                          bAccepterVisible = CType(fm, Obvenix.Form_Licence).CmdAccepter.Visible
                                                          fm.Close()
                                                      End Sub)
        Assert.True(bAccepterVisible)

        Using l As New Obvenix.Form_Licence
            l.Show()
            Accepter(l)
            Assert.Equal(2, l.CtrlOnglet.SelectedIndex)
            l.TxtClient.Text = "Jean Dupont"
            l.TxtEMail.Text = "jean.dupont"
            Assert.NotEqual("", l.ErrorProvider1.GetError(l.TxtEMail))
            Assert.Single(AvecDialogues(Sub() l.CmdCreerCleAuthentification.PerformClick(), OK))
            Assert.Null(Reglage("License/SoftID"))

            l.TxtEMail.Text = "jean.dupont@exemple.fr"
            Assert.Equal("", l.ErrorProvider1.GetError(l.TxtEMail))
            l.CmdCreerCleAuthentification.PerformClick()
            Assert.NotEqual("", l.TxtCleAuthentification.Text)
            Assert.Equal({l.TxtCleAuthentification.Text, "jean.dupont@exemple.fr", "Jean Dupont"}, {Reglage("License/SoftID"), Reglage("License/EMail"), Reglage("License/Client")})
        End Using
    End Sub

    ''' <summary>
    ''' Une demande déjà faite mène à l'activation ; les clés collées depuis le presse-papiers et
    ''' refusées ne sont pas enregistrées.
    ''' </summary>
    <Fact>
    Public Sub Licence_ClesColleesPuisActivationRefusee()
        Dim cfg As New Global.SettingsManager.Xmlconfig(Obvenix.Init.XMLfullpath, False)
        cfg.Settings("License/SoftID").Value = "3d1219c7c4c5404aaa1f6d2a48adfda4"
        cfg.Save(Obvenix.Init.XMLfullpath)
        Using l As New Obvenix.Form_Licence
            l.Show()
            AvecDialogues(Sub() Accepter(l), Sub(fm) fm.DialogResult = DialogResult.Yes)
            Assert.Equal(3, l.CtrlOnglet.SelectedIndex)

            Clipboard.SetText("Vos clés" & vbCrLf & "Clé activation 1: QUFBQUJCQkI=" & vbCrLf & "Clé activation 2: Q0NDQ0RERA==" & vbCrLf)
            l.cmdImporterLicenseKeysPP.PerformClick()
            Assert.Equal({"QUFBQUJCQkI=", "Q0NDQ0RERA=="}, {l.TxtCleActivation1.Text, l.TxtCleActivation2.Text})

            Assert.Single(AvecDialogues(Sub() l.CmdValiderCleActivation.PerformClick(), OK))
            Assert.Null(Reglage("License/Key1"))
        End Using
    End Sub

    <Fact>
    Public Sub Licence_CleMalTapee_Refusee()
        Using l As New Obvenix.Form_Licence
            l.Show()
            ' Une clé qui n'est pas du Base-64, puis une clé 1 en Base-64 avec la clé 2 vide.
            For Each sCle As String In {"clé mal tapée", Convert.ToBase64String(New Byte(127) {})}
                l.TxtCleActivation1.Text = sCle
                Assert.Single(AvecDialogues(Sub() l.GetType().GetMethod("CmdValiderCleActivation_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(l, {l, EventArgs.Empty}), OK))
                Assert.Null(Reglage("License/Key1"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub APropos_MontreLaVersion()
        Fiche()
        Dim sTexte As String = Nothing
        AvecDialogues(Sub() f.TSI_About.PerformClick(), Sub(fm)
                                                            sTexte = String.Join(" ", fm.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                                            fm.Close()
                                                        End Sub)
        Assert.Contains("Version 1.0.0", sTexte)
    End Sub

End Class
