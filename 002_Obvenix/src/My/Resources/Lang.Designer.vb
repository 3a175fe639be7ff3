Option Compare Text
Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class Lang

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Obvenix.Lang", GetType(Lang).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property _LabelTitreGraphiqueOnglet() As String
            Get
                Return ResourceManager.GetString("_LabelTitreGraphiqueOnglet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AchatInvalideMsg1() As String
            Get
                Return ResourceManager.GetString("AchatInvalideMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AllowAddWine1() As String
            Get
                Return ResourceManager.GetString("AllowAddWine1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AllowAddWine2() As String
            Get
                Return ResourceManager.GetString("AllowAddWine2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AllowAddWine3() As String
            Get
                Return ResourceManager.GetString("AllowAddWine3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AllowAddWine4() As String
            Get
                Return ResourceManager.GetString("AllowAddWine4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Année_ValidatingMsg1() As String
            Get
                Return ResourceManager.GetString("Année_ValidatingMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Année_ValidatingMsg2() As String
            Get
                Return ResourceManager.GetString("Année_ValidatingMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ApogeeInvalide() As String
            Get
                Return ResourceManager.GetString("ApogeeInvalide", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppellationNotUnique() As String
            Get
                Return ResourceManager.GetString("AppellationNotUnique", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AppellationOrRegionEmpty() As String
            Get
                Return ResourceManager.GetString("AppellationOrRegionEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bEnvoyerDemandeCle1() As String
            Get
                Return ResourceManager.GetString("bEnvoyerDemandeCle1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsAchat_DeleteItem_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BN_VinsAchat_DeleteItem_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsAchat_DeleteItem_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("BN_VinsAchat_DeleteItem_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsAchat_DeleteItem_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("BN_VinsAchat_DeleteItem_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsAchat_DeleteItem_ClickMsg4() As String
            Get
                Return ResourceManager.GetString("BN_VinsAchat_DeleteItem_ClickMsg4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsConsommés_DeleteItem_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BN_VinsConsommés_DeleteItem_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsConsommés_DeleteItem_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("BN_VinsConsommés_DeleteItem_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsConsommés_DeleteItem_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("BN_VinsConsommés_DeleteItem_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsConsommés_DeleteItem_ClickMsg4() As String
            Get
                Return ResourceManager.GetString("BN_VinsConsommés_DeleteItem_ClickMsg4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsConsommés_Enregistrer_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BN_VinsConsommés_Enregistrer_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BN_VinsConsommés_Enregistrer_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("BN_VinsConsommés_Enregistrer_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_Ajouter_Reference() As String
            Get
                Return ResourceManager.GetString("BT_Ajouter_Reference", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_AjouterAppellation_Click() As String
            Get
                Return ResourceManager.GetString("BT_AjouterAppellation_Click", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_Annuler_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BT_Annuler_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_Annuler_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("BT_Annuler_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_Annuler_Reference() As String
            Get
                Return ResourceManager.GetString("BT_Annuler_Reference", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_Contenu_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BT_Contenu_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_Contenu_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("BT_Contenu_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_Fermer_Reference() As String
            Get
                Return ResourceManager.GetString("BT_Fermer_Reference", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_FermerAchat_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BT_FermerAchat_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_FermerAchat_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("BT_FermerAchat_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_HistoriqueDégustations_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BT_HistoriqueDégustations_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_HistoriqueDégustations_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("BT_HistoriqueDégustations_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_ModifierAppellation_Click() As String
            Get
                Return ResourceManager.GetString("BT_ModifierAppellation_Click", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_ModifierRégion_Click() As String
            Get
                Return ResourceManager.GetString("BT_ModifierRégion_Click", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_OK_Click1() As String
            Get
                Return ResourceManager.GetString("BT_OK_Click1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_OK_Click2() As String
            Get
                Return ResourceManager.GetString("BT_OK_Click2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_OK_Reference() As String
            Get
                Return ResourceManager.GetString("BT_OK_Reference", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_stat_consom_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BT_stat_consom_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BT_stat_contenu_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("BT_stat_contenu_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_ColonnesAnnées() As String
            Get
                Return ResourceManager.GetString("CB_ColonnesAnnées", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_ColonnesItems() As String
            Get
                Return ResourceManager.GetString("CB_ColonnesItems", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_ColonnesItems1() As String
            Get
                Return ResourceManager.GetString("CB_ColonnesItems1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_ColonnesMois() As String
            Get
                Return ResourceManager.GetString("CB_ColonnesMois", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_OrdonnéeItems() As String
            Get
                Return ResourceManager.GetString("CB_OrdonnéeItems", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_OrdonnéeItems1() As String
            Get
                Return ResourceManager.GetString("CB_OrdonnéeItems1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_OrdonnéeNbBouteilles() As String
            Get
                Return ResourceManager.GetString("CB_OrdonnéeNbBouteilles", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_OrdonnéeValeur() As String
            Get
                Return ResourceManager.GetString("CB_OrdonnéeValeur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_Plage10lastyears() As String
            Get
                Return ResourceManager.GetString("CB_Plage10lastyears", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_Plage12lastmonths() As String
            Get
                Return ResourceManager.GetString("CB_Plage12lastmonths", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_Plage3lastmonths() As String
            Get
                Return ResourceManager.GetString("CB_Plage3lastmonths", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_Plage5lastyears() As String
            Get
                Return ResourceManager.GetString("CB_Plage5lastyears", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_Plage6lastmonths() As String
            Get
                Return ResourceManager.GetString("CB_Plage6lastmonths", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageAllDates() As String
            Get
                Return ResourceManager.GetString("CB_PlageAllDates", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageCurrentYear() As String
            Get
                Return ResourceManager.GetString("CB_PlageCurrentYear", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageCustom() As String
            Get
                Return ResourceManager.GetString("CB_PlageCustom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems1() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems2() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems3() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems4() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems5() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems6() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems7() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageItems8() As String
            Get
                Return ResourceManager.GetString("CB_PlageItems8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_PlageLastYear() As String
            Get
                Return ResourceManager.GetString("CB_PlageLastYear", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementAppellation() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementAppellation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementCouleur() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementCouleur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementItems() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementItems", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementItems1() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementItems1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementItems2() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementItems2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementItems3() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementItems3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementItems4() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementItems4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementMillésime() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementMillésime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementPays() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementPays", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CB_RegroupementRégion() As String
            Get
                Return ResourceManager.GetString("CB_RegroupementRégion", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Chart_Contenu_CustomizeBouteilles() As String
            Get
                Return ResourceManager.GetString("Chart_Contenu_CustomizeBouteilles", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Chart_Contenu_CustomizeTotalBouteilles() As String
            Get
                Return ResourceManager.GetString("Chart_Contenu_CustomizeTotalBouteilles", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Chart_Contenu_CustomizeTotalValeur() As String
            Get
                Return ResourceManager.GetString("Chart_Contenu_CustomizeTotalValeur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Chart_Contenu_CustomizeValeur() As String
            Get
                Return ResourceManager.GetString("Chart_Contenu_CustomizeValeur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Chart_Contenu_MouseDoubleClickMsg1() As String
            Get
                Return ResourceManager.GetString("Chart_Contenu_MouseDoubleClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Chart_Degust_MouseDoubleClickMsg1() As String
            Get
                Return ResourceManager.GetString("Chart_Degust_MouseDoubleClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdAccepter_Click() As String
            Get
                Return ResourceManager.GetString("CmdAccepter_Click", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdEMail_Click1() As String
            Get
                Return ResourceManager.GetString("CmdEMail_Click1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdEMail_Click2() As String
            Get
                Return ResourceManager.GetString("CmdEMail_Click2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdEMail_Click3() As String
            Get
                Return ResourceManager.GetString("CmdEMail_Click3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdEMail_Click4() As String
            Get
                Return ResourceManager.GetString("CmdEMail_Click4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdEMail_Click5() As String
            Get
                Return ResourceManager.GetString("CmdEMail_Click5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdEMail_Click6() As String
            Get
                Return ResourceManager.GetString("CmdEMail_Click6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdEMail_Click7() As String
            Get
                Return ResourceManager.GetString("CmdEMail_Click7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmdImporterLicenseKeysPP_Click1() As String
            Get
                Return ResourceManager.GetString("cmdImporterLicenseKeysPP_Click1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmdImporterLicenseKeysPP_Click2() As String
            Get
                Return ResourceManager.GetString("cmdImporterLicenseKeysPP_Click2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdValiderCleActivation_Click1() As String
            Get
                Return ResourceManager.GetString("CmdValiderCleActivation_Click1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdValiderCleActivation_Click2() As String
            Get
                Return ResourceManager.GetString("CmdValiderCleActivation_Click2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CmdValiderCleActivation_Click3() As String
            Get
                Return ResourceManager.GetString("CmdValiderCleActivation_Click3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur1() As String
            Get
                Return ResourceManager.GetString("Couleur1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur2() As String
            Get
                Return ResourceManager.GetString("Couleur2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur3() As String
            Get
                Return ResourceManager.GetString("Couleur3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur4() As String
            Get
                Return ResourceManager.GetString("Couleur4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur5() As String
            Get
                Return ResourceManager.GetString("Couleur5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur6() As String
            Get
                Return ResourceManager.GetString("Couleur6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur7() As String
            Get
                Return ResourceManager.GetString("Couleur7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur8() As String
            Get
                Return ResourceManager.GetString("Couleur8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Couleur9() As String
            Get
                Return ResourceManager.GetString("Couleur9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CouleurInvalide() As String
            Get
                Return ResourceManager.GetString("CouleurInvalide", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CountryChange() As String
            Get
                Return ResourceManager.GetString("CountryChange", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CultureInfoChangeMsg() As String
            Get
                Return ResourceManager.GetString("CultureInfoChangeMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CultureInfoChangeTitle() As String
            Get
                Return ResourceManager.GetString("CultureInfoChangeTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DateAchatDataGridViewTextBoxColumnToolTipText() As String
            Get
                Return ResourceManager.GetString("DateAchatDataGridViewTextBoxColumnToolTipText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DateAchatInvalide() As String
            Get
                Return ResourceManager.GetString("DateAchatInvalide", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_CaveListeContenu_CellFormatting() As String
            Get
                Return ResourceManager.GetString("DG_CaveListeContenu_CellFormatting", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_Cepages_CellValidating1() As String
            Get
                Return ResourceManager.GetString("DG_Cepages_CellValidating1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_Cepages_CellValidating2() As String
            Get
                Return ResourceManager.GetString("DG_Cepages_CellValidating2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_Cepages_RowValidating1() As String
            Get
                Return ResourceManager.GetString("DG_Cepages_RowValidating1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_Cepages_RowValidating2() As String
            Get
                Return ResourceManager.GetString("DG_Cepages_RowValidating2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_DataErrorMsg1() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_DataErrorMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_DataErrorMsg2() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_DataErrorMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_DataErrorMsg3() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_DataErrorMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_SaisieValideMsg1() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_SaisieValideMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_SaisieValideMsg2() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_SaisieValideMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_SaisieValideMsg3() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_SaisieValideMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_SaisieValideMsg4() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_SaisieValideMsg4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_SaisieValideMsg5() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_SaisieValideMsg5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_SaisieValideMsg6() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_SaisieValideMsg6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_SaisieValideMsg7() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_SaisieValideMsg7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DG_HistoriqueAchats_SaisieValideMsg8() As String
            Get
                Return ResourceManager.GetString("DG_HistoriqueAchats_SaisieValideMsg8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DownloadVersionAndInstall() As String
            Get
                Return ResourceManager.GetString("DownloadVersionAndInstall", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ErreurActivation() As String
            Get
                Return ResourceManager.GetString("ErreurActivation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ErreurAuthentification() As String
            Get
                Return ResourceManager.GetString("ErreurAuthentification", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormatInvalide() As String
            Get
                Return ResourceManager.GetString("FormatInvalide", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InternetConnexionFailed() As String
            Get
                Return ResourceManager.GetString("InternetConnexionFailed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IsAppellationValidMsg1() As String
            Get
                Return ResourceManager.GetString("IsAppellationValidMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IsMailSendable1() As String
            Get
                Return ResourceManager.GetString("IsMailSendable1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IsMailSendable2() As String
            Get
                Return ResourceManager.GetString("IsMailSendable2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IsRegionValidMsg1() As String
            Get
                Return ResourceManager.GetString("IsRegionValidMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LB_Progression_DBConnexionTest() As String
            Get
                Return ResourceManager.GetString("LB_Progression_DBConnexionTest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LB_Progression_DBExists() As String
            Get
                Return ResourceManager.GetString("LB_Progression_DBExists", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LB_Progression_DBStructureUpdate() As String
            Get
                Return ResourceManager.GetString("LB_Progression_DBStructureUpdate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LB_Progression_DBVersionCheck() As String
            Get
                Return ResourceManager.GetString("LB_Progression_DBVersionCheck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LB_Progression_InitForm() As String
            Get
                Return ResourceManager.GetString("LB_Progression_InitForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LB_Progression_LanguageUpdate() As String
            Get
                Return ResourceManager.GetString("LB_Progression_LanguageUpdate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LIST_Appellations_DoubleClick() As String
            Get
                Return ResourceManager.GetString("LIST_Appellations_DoubleClick", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MillesimeInvalide() As String
            Get
                Return ResourceManager.GetString("MillesimeInvalide", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSGBOXLicenseError_title() As String
            Get
                Return ResourceManager.GetString("MSGBOXLicenseError_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NUM_QtéConsommée_VérifMsg1() As String
            Get
                Return ResourceManager.GetString("NUM_QtéConsommée_VérifMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NUM_QtéConsommée_VérifMsg2() As String
            Get
                Return ResourceManager.GetString("NUM_QtéConsommée_VérifMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NUM_QtéConsommée_VérifMsg3() As String
            Get
                Return ResourceManager.GetString("NUM_QtéConsommée_VérifMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OpérandGaucheMsg1() As String
            Get
                Return ResourceManager.GetString("OpérandGaucheMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrixDataGridViewTextBoxColumnToolTipText() As String
            Get
                Return ResourceManager.GetString("PrixDataGridViewTextBoxColumnToolTipText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrixInvalide() As String
            Get
                Return ResourceManager.GetString("PrixInvalide", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QteAchatDataGridViewTextBoxColumnToolTipText() As String
            Get
                Return ResourceManager.GetString("QteAchatDataGridViewTextBoxColumnToolTipText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QuantitéAchatInvalide() As String
            Get
                Return ResourceManager.GetString("QuantitéAchatInvalide", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReferenceExists() As String
            Get
                Return ResourceManager.GetString("ReferenceExists", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RegionNotUnique() As String
            Get
                Return ResourceManager.GetString("RegionNotUnique", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitCaveListeContenuToolStripMenuItem_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitCaveListeContenuToolStripMenuItem_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitCaveListeContenuToolStripMenuItem_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitCaveListeContenuToolStripMenuItem_ClickMsg4() As String
            Get
                Return ResourceManager.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitCaveListeContenuToolStripMenuItem_ClickMsg5() As String
            Get
                Return ResourceManager.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitCaveListeContenuToolStripMenuItem_ClickMsg6() As String
            Get
                Return ResourceManager.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitCaveListeContenuToolStripMenuItem_ClickMsg7() As String
            Get
                Return ResourceManager.GetString("RéinitCaveListeContenuToolStripMenuItem_ClickMsg7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg4() As String
            Get
                Return ResourceManager.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg5() As String
            Get
                Return ResourceManager.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg6() As String
            Get
                Return ResourceManager.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg7() As String
            Get
                Return ResourceManager.GetString("RéinitHistoriqueAchatsToolStripMenuItem_ClickMsg7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitListeDegustToolStripMenuItem_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitListeDegustToolStripMenuItem_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitListeDegustToolStripMenuItem_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitListeDegustToolStripMenuItem_ClickMsg4() As String
            Get
                Return ResourceManager.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitListeDegustToolStripMenuItem_ClickMsg5() As String
            Get
                Return ResourceManager.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitListeDegustToolStripMenuItem_ClickMsg6() As String
            Get
                Return ResourceManager.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RéinitListeDegustToolStripMenuItem_ClickMsg7() As String
            Get
                Return ResourceManager.GetString("RéinitListeDegustToolStripMenuItem_ClickMsg7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Setup_ConnectionProxyCredentialLabel() As String
            Get
                Return ResourceManager.GetString("Setup_ConnectionProxyCredentialLabel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Setup_ConnectionProxyCredentialTitle() As String
            Get
                Return ResourceManager.GetString("Setup_ConnectionProxyCredentialTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sLastVersion1() As String
            Get
                Return ResourceManager.GetString("sLastVersion1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strAnnuelle() As String
            Get
                Return ResourceManager.GetString("strAnnuelle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strDéfaut() As String
            Get
                Return ResourceManager.GetString("strDéfaut", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strEn() As String
            Get
                Return ResourceManager.GetString("strEn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strMensuelle() As String
            Get
                Return ResourceManager.GetString("strMensuelle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strMillésime() As String
            Get
                Return ResourceManager.GetString("strMillésime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strMoyenne() As String
            Get
                Return ResourceManager.GetString("strMoyenne", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strPar() As String
            Get
                Return ResourceManager.GetString("strPar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strQuantité() As String
            Get
                Return ResourceManager.GetString("strQuantité", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strSans() As String
            Get
                Return ResourceManager.GetString("strSans", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strTous() As String
            Get
                Return ResourceManager.GetString("strTous", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strToutes() As String
            Get
                Return ResourceManager.GetString("strToutes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strTripar() As String
            Get
                Return ResourceManager.GetString("strTripar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strValeur() As String
            Get
                Return ResourceManager.GetString("strValeur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strVide() As String
            Get
                Return ResourceManager.GetString("strVide", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TC_Main_LabelOnglet0() As String
            Get
                Return ResourceManager.GetString("TC_Main_LabelOnglet0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TC_Main_LabelOnglet1() As String
            Get
                Return ResourceManager.GetString("TC_Main_LabelOnglet1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TC_Prefs_LabelOnglet0() As String
            Get
                Return ResourceManager.GetString("TC_Prefs_LabelOnglet0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TC_Prefs_LabelOnglet1() As String
            Get
                Return ResourceManager.GetString("TC_Prefs_LabelOnglet1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TC_Prefs_LabelOnglet2() As String
            Get
                Return ResourceManager.GetString("TC_Prefs_LabelOnglet2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TC_Prefs_LabelOnglet3() As String
            Get
                Return ResourceManager.GetString("TC_Prefs_LabelOnglet3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_BackupRestore_Click1() As String
            Get
                Return ResourceManager.GetString("TSI_BackupRestore_Click1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_BackupRestore_Click2() As String
            Get
                Return ResourceManager.GetString("TSI_BackupRestore_Click2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_ReinitDB_Click1() As String
            Get
                Return ResourceManager.GetString("TSI_ReinitDB_Click1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_ReinitDB_Click2() As String
            Get
                Return ResourceManager.GetString("TSI_ReinitDB_Click2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerAppellation_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerAppellation_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerAppellation_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerAppellation_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerAppellation_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerAppellation_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerAppellation_ClickMsg4() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerAppellation_ClickMsg4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerReference_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerReference_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerReference_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerReference_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerReference_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerReference_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerReferenceToolTipText1() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerReferenceToolTipText1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerRegion_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerRegion_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerRegion_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerRegion_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerRegion_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerRegion_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerRegion_ClickMsg4() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerRegion_ClickMsg4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerVin_ClickMsg1() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerVin_ClickMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerVin_ClickMsg2() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerVin_ClickMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_SupprimerVin_ClickMsg3() As String
            Get
                Return ResourceManager.GetString("TSI_SupprimerVin_ClickMsg3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_Update_Click1() As String
            Get
                Return ResourceManager.GetString("TSI_Update_Click1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_Update_Click2() As String
            Get
                Return ResourceManager.GetString("TSI_Update_Click2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_Update_Click3() As String
            Get
                Return ResourceManager.GetString("TSI_Update_Click3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TSI_Update_Click4() As String
            Get
                Return ResourceManager.GetString("TSI_Update_Click4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_AppellationInfobulle() As String
            Get
                Return ResourceManager.GetString("TXT_AppellationInfobulle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_FileAlreadyExists1() As String
            Get
                Return ResourceManager.GetString("TXT_FileAlreadyExists1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_FileAlreadyExists2() As String
            Get
                Return ResourceManager.GetString("TXT_FileAlreadyExists2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_FileAlreadyExists3() As String
            Get
                Return ResourceManager.GetString("TXT_FileAlreadyExists3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_FileAlreadyExists4() As String
            Get
                Return ResourceManager.GetString("TXT_FileAlreadyExists4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_FileAlreadyExists5() As String
            Get
                Return ResourceManager.GetString("TXT_FileAlreadyExists5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_PathDBfileMissing() As String
            Get
                Return ResourceManager.GetString("TXT_PathDBfileMissing", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_PathUnvalidFolder() As String
            Get
                Return ResourceManager.GetString("TXT_PathUnvalidFolder", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TXT_RegionInfobulle() As String
            Get
                Return ResourceManager.GetString("TXT_RegionInfobulle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VerifierLicence1() As String
            Get
                Return ResourceManager.GetString("VerifierLicence1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VerifierLicence2() As String
            Get
                Return ResourceManager.GetString("VerifierLicence2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinInvalideMsg1() As String
            Get
                Return ResourceManager.GetString("VinInvalideMsg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinInvalideMsg2() As String
            Get
                Return ResourceManager.GetString("VinInvalideMsg2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VinInvalideMsg3() As String
            Get
                Return ResourceManager.GetString("VinInvalideMsg3", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
