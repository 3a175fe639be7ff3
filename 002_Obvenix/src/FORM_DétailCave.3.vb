Option Compare Text

#Region "Import"

Imports System.Data.SQLite
Imports System.Globalization
Imports System.Reflection

Imports SettingsManager

#End Region

Partial Public Class FORM_DétailCave
    Inherits System.Windows.Forms.Form

#Region "Contrôles"

#End Region

#Region "Constantes et variables"

    Private WithEvents CurMa_VinsConsommés As CurrencyManager
    Private WithEvents CurMa_VinsAchat As CurrencyManager
    Private bActivée As Boolean

#End Region

#Region "Evènements Form"

    ''' <summary>
    ''' Runs once per form. Any exception in the first Try is shown, and the Finally block still
    ''' binds, fills and resets everything. The grids therefore get wired even if a connection
    ''' string or the first fill did not go through.
    ''' </summary>
    Private Sub FORM_DétailCave_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Util.WriteTickToLog(Util.bLogPerfON, Init.Path_Log_Perfo, True, MethodBase.GetCurrentMethod.Name)

        ' Only fr-FR and en-US tick a language item. Any other UI culture leaves both unchecked.
        Select Case CultureInfo.CurrentUICulture.Name
            Case "fr-FR"
                Me.TSI_French.Checked = True
            Case "en-US"
                Me.TSI_English.Checked = True
        End Select
        Me.TSI_AutomaticUpdate.Checked = IsAutomaticUpdateChecked()
        ' Without compatible text rendering, Mono sizes this auto-sized label without its border and
        ' then draws no line of text that does not fit: the label stayed an empty box.
        Me.LB_FiltreActif.UseCompatibleTextRendering = True

        Try
            ' Every table adapter must get the connection string before any Fill call, since the
            ' Finally block below fills them unconditionally.
            Me.ta_Vins.Connection.ConnectionString = strDatabaseCon
            Me.ta_References.Connection.ConnectionString = strDatabaseCon
            Me.ta_VinsConsom.Connection.ConnectionString = strDatabaseCon
            Me.ta_VinsAchat.Connection.ConnectionString = strDatabaseCon
            Me.ta_Regions.Connection.ConnectionString = strDatabaseCon
            Me.ta_Couleurs.Connection.ConnectionString = strDatabaseCon
            Me.ta_Pays.Connection.ConnectionString = strDatabaseCon
            Me.ta_APPSETTINGS.Connection.ConnectionString = strDatabaseCon
            Me.ta_Appellations.Connection.ConnectionString = strDatabaseCon
            Me.ta_ListeInvites.Connection.ConnectionString = strDatabaseCon
            Me.ta_ListeMets.Connection.ConnectionString = strDatabaseCon

            ' Enlève le handle sur Me.TXT_Millésime.TextChanged et TXT_Apogée avant update des références sur la grilles
            ' pour éviter la raise des évènements et l'appel trop fréquent de MAJ_TXT_Valeur et MAJ_DTGenfants
            RemoveHandler Me.TXT_Millésime.TextChanged, AddressOf TXT_Millésime_ValidatedOrTextChanged
            RemoveHandler Me.TXT_Apogée.TextChanged, AddressOf TXT_Apogée_ValidatedOrTextChanged

            Me.BN_ContenuParent.BindingSource = Me.bs_CaveListeContenu
            ' The currency manager is taken from the form's BindingContext before the source gets
            ' its data. It tracks the same position as the grid bound to bs_CaveListeContenu.
            Me.CurMa_CaveListeContenu = DirectCast(Me.BindingContext.Item(Me.bs_CaveListeContenu), CurrencyManager)

            ' Default critère
            Me.bs_CaveListeContenu.Filter = DEFAULT_CRITERE

            ' Donne une valeur pour le navigator qui ne gère que 1 datagrid
            Me.BN_ContenuParent.Tag = Me.DG_CaveListeContenu

            ' Tab Degust
            Me.CurMa_ListeDegust = DirectCast(Me.BindingContext.Item(Me.bs_ListeDegust), CurrencyManager)
            ' Je n'ai pas de binding source propre pour la navigation dans le SelectedTab alors j'en utilise un existant
            ' j'ai créé BN_VinsConsommés pour cela
            Me.CurMa_VinsConsommés = DirectCast(Me.BindingContext.Item(Me.bs_VinsConsom), CurrencyManager)

            ' Donne une valeur pour le navigator qui ne gère que 1 datagrid
            Me.Tab_Livredecave.Tag = Me.DG_CaveListeContenu

            ' Tab_Achats
            Me.CurMa_VinsAchat = DirectCast(Me.BindingContext.Item(Me.bs_VinsAchat), CurrencyManager)

            ' Dataset
            Util.Fill_DataTable(Me.CaveDataSet, "r_Cave_Liste_Contenu", "dt_CaveListeContenu")

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "FORM_DétailCave_Load")

        Finally
            Try
                ' BindingSource
                With Me.bs_CaveListeContenu
                    ' DataMember is set before DataSource, so the binding resolves straight to the
                    ' named table when the source is assigned.
                    .DataMember = "dt_CaveListeContenu"
                    .DataSource = Me.CaveDataSet
                End With

                ' DataGrid
                ' Idem apogée il s'agit d'un champ calculé... lui aussi exclu du dataset=> lien avec les colonnes créées dans le dgv par designer
                Me.DG_CaveListeContenu.Columns("Cepages").DataPropertyName = "Cepages"
                ' The designer already binds the grid, before Fill adds Cepages; Mono maps the columns
                ' only when the grid gets a new source, so the grid is unbound first.
                Me.DG_CaveListeContenu.DataSource = Nothing
                Me.DG_CaveListeContenu.DataSource = Me.bs_CaveListeContenu

                ' Fill les DataTables
                Me.ta_VinsConsom.Fill(Me.CaveDataSet.dt_VinsConsom)
                ' The lookup tables are filled here so the inserts and combo resets below have
                ' rows to work on.
                Me.ta_VinsAchat.Fill(Me.CaveDataSet.dt_VinsAchat)
                Me.ta_Regions.Fill(Me.CaveDataSet.dt_Regions)
                Me.ta_Couleurs.Fill(Me.CaveDataSet.dt_Couleurs)
                Me.ta_Pays.Fill(Me.CaveDataSet.dt_Pays)
                Me.ta_APPSETTINGS.Fill(Me.CaveDataSet.dt_APPSETTINGS)
                Me.ta_Appellations.Fill(Me.CaveDataSet.dt_Appellations)
                Me.ta_ListeInvites.Fill(Me.CaveDataSet.dt_ListeInvites)
                Me.ta_ListeMets.Fill(Me.CaveDataSet.dt_ListeMets)

                ' Dataset
                Util.Fill_DataTable(Me.CaveDataSet, "r_ListeDegust", "dt_ListeDegust")

                ' Rappel si Critères.tbl_Degust est exécuté avant =>patch du source déjà réalisé
                ' l'Historique ne peut gérer que le Group By et Sum mais plus Max etc...
                With Me.bs_ListeDegust
                    .DataMember = "dt_ListeDegust"
                    .DataSource = Me.CaveDataSet
                End With

                ' Grid columns of the tasting list carry a "2" suffix, so the column is mapped to
                ' the dataset field by hand, and the grid bound again, as for the contents grid.
                Me.DG_ListeDegust.Columns("Cepages2").DataPropertyName = "Cepages"
                Me.DG_ListeDegust.DataSource = Nothing
                Me.DG_ListeDegust.DataSource = Me.bs_ListeDegust

                ' Each list gets the empty entry first, then the "all" entry. The SelectedIndex =
                ' 0 resets below are meant to land on the "all" entry, so keep this order. Couleur
                ' gets no empty entry.
                Util.InsertValueInBindingSource(RM.GetString("strVide"), "Region", Me.bs_Regions)
                Util.InsertValueInBindingSource(RM.GetString("strToutes"), "Region", Me.bs_Regions)
                Util.InsertValueInBindingSource(RM.GetString("strVide"), "Appellation", Me.bs_Appellations)
                Util.InsertValueInBindingSource(RM.GetString("strToutes"), "Appellation", Me.bs_Appellations)
                Util.InsertValueInBindingSource(RM.GetString("strToutes"), "Couleur", Me.bs_Couleurs)
                ' Ajout Si Nothing et Toutes Invités
                Util.InsertValueInBindingSource(RM.GetString("strVide"), "Guests", Me.bs_ListeInvites)
                Util.InsertValueInBindingSource(RM.GetString("strTous"), "Guests", Me.bs_ListeInvites)
                Util.InsertValueInBindingSource(RM.GetString("strVide"), "Mets", Me.bs_ListeMets)
                Util.InsertValueInBindingSource(RM.GetString("strTous"), "Mets", Me.bs_ListeMets)

                ' Forçage du SelectIndex à Toutes (car Critères.tbl_DétailCave exécuté avant recherche...)
                Me.CB_Région.SelectedIndex = 0
                ' Forçage du SelectIndex à Toutes (idem)
                Me.CB_Appellation.SelectedIndex = 0
                ' Exclu les sup ou inf du select initial apogée
                Me.CB_AppellationOperateur.SelectedIndex = 0
                ' Forçage du SelectIndex à Toutes (donc là tous les vins dans la tbl_DétailCave)
                Me.CB_Couleur.SelectedIndex = 0
                ' Forçage du SelectIndex à = (donc Millésime inclus strictement)
                Me.CB_MillésimeOpérateur.SelectedIndex = 0
                ' Forçage du SelectIndex à = (donc Apogée inclus strictement)
                Me.CB_ApogéeOpérateur.SelectedIndex = 0

                ' Forçage du SelectIndex à "Tous" pour l'invité
                Me.CB_Invités.SelectedIndex = 0
                ' Forçage du SelectIndex à "Tous" pour le repas
                Me.CB_Mets.SelectedIndex = 0
                ' Forçage du SelectIndex à "Est" pour le repas  car à "Tous" on ne peut pas avoir...
                Me.CB_MetsOpérateur.SelectedIndex = 0
                ' Forçage du SelectIndex à " Est " pour l'invité
                Me.CB_InvitéOpérateur.SelectedIndex = 0
                ' Forçage du SelectIndex à " Est " pour le rating
                Me.CB_RatingOpérateur.SelectedIndex = 0
                ' Forçage du rating par défaut à 0
                Me.NUM_Rating.Value = 0
                ' Forçage du SelectIndex à " Est " pour l'accord
                Me.CB_AccordOpérateur.SelectedIndex = 0
                ' Forçage de l'accord par défaut à 0
                Me.NUM_Accord.Value = 0

                ' Réinit
                CritèresCaveListeContenu(5) = DEFAULT_CRITERE

                ' User settings are read after all filters are reset to their defaults, so stored
                ' values win over those defaults.
                SettingsManager.ReadUserSettings()

                ' _init is cleared only once filters and settings are in place. FormClosing and
                ' FormClosed set it back to True.
                _init = False

                ' Mise à jour Valeur et Nb et le total des objets
                MAJ_TXT_NB(CritèresCaveListeContenu)
                MAJ_TXT_Valeur(CritèresCaveListeContenu)
                MAJ_DTGenfants(Init.f.DG_CaveListeContenu, 0)

                ' Chart pour ListeContenu Pie et Bar
                ' Chart propri et format global hors Areas et Series
                With Me.Chart_Contenu
                    .BackColor = SystemColors.Control
                    .BackGradientStyle = DataVisualization.Charting.GradientStyle.TopBottom
                    .Dock = DockStyle.Fill
                End With

                ' Legend propri et format globaux commun aux deux Areas
                With Me.Chart_Contenu.Legends.Item(0)
                    .MaximumAutoSize = 15 ' mieux vaut utiliser cette valeur pour voir la lébgende en hauteur (largeur par défaut)
                    .ShadowOffset = 5
                End With

                ' Area propri et format global commun aux deux Areas

                For Each ChartArea As DataVisualization.Charting.ChartArea In Me.Chart_Contenu.ChartAreas
                    With ChartArea
                        .CursorX.IsUserEnabled = True
                        .CursorY.IsUserEnabled = True
                        .CursorX.IsUserSelectionEnabled = True
                        .CursorY.IsUserSelectionEnabled = True
                        ' Automatic positioning is turned off for both areas so the fixed
                        ' percentages below are kept.
                        .Position.Auto = False
                    End With
                Next

                ' Area propri et format pour ListeContenu
                With Me.Chart_Contenu.ChartAreas.Item(0)
                    .Area3DStyle.Enable3D = False
                    .BackColor = Color.Transparent
                    ' Series 0 below refers to this area by the name "pie", so the two names must
                    ' stay equal. The same applies to "bar".
                    .Name = "pie"
                    .Position.Auto = False
                    ' Positions are percentages of the chart. The pie takes the left 35 % at full
                    ' height. The bar area runs from 35 to 75 % across and from 10 to 100 % down.
                    .Position.Height = 100
                    .Position.Width = 35
                    .Position.X = 0
                    .Position.Y = 0
                    .InnerPlotPosition.Auto = False
                    ' The plot uses the middle 60 % of the pie area, from 20 to 80 %. That leaves
                    ' 20 % on each side for the outside labels.
                    .InnerPlotPosition.Height = 60
                    .InnerPlotPosition.Width = 60
                    .InnerPlotPosition.X = 20
                    .InnerPlotPosition.Y = 20
                End With

                ' Area propri et format pour ListeDegust
                With Me.Chart_Contenu.ChartAreas.Item(1)
                    .Name = "bar"
                    .Position.Auto = False
                    .Position.Height = 90
                    .Position.Width = 40
                    .Position.X = 35
                    .Position.Y = 10
                    ' An interval of 1 gives every category its own label and tick.
                    .AxisX.LabelStyle.Interval = 1
                    ' Autofit may shrink axis labels down to 5 pt to keep them all shown.
                    .AxisX.LabelAutoFitMinFontSize = 5
                    .AxisX.MajorTickMark.Interval = 1
                    .BackColor = Color.White
                End With

                ' Serie propri et format global commun aux deux séries
                For Each ChartSerie As DataVisualization.Charting.Series In Me.Chart_Contenu.Series
                    With ChartSerie
                        ' Both series show values as labels. The pie replaces its label with a
                        ' percentage below.
                        .IsValueShownAsLabel = True
                        .ShadowOffset = 0
                    End With
                Next


                ' Serie propri et format pour le Pie ListeContenu
                With Me.Chart_Contenu.Series.Item(0)
                    .Name = "Series1"
                    .ChartArea = "pie"
                    .ChartType = DataVisualization.Charting.SeriesChartType.Pie
                    .IsVisibleInLegend = True
                    ' The legend lists each slice by its X value, i.e. the grouping field such as
                    ' Pays.
                    .LegendText = "#VALX"
                    ' The label shows the point's share with no decimals. For example, 1 bottle
                    ' out of 3 reads as 33 %.
                    .Label = "#PERCENT{P0}"
                    .SetCustomProperty("PieLabelStyle", "Outside")
                    .SetCustomProperty("PieDrawingStyle", "SoftEdge")
                    .SetCustomProperty("PieLineColor", "black")
                    .SetCustomProperty("PieStartAngle", "0")
                End With

                ' Serie propri et format pour le Bar ListeContenu
                With Me.Chart_Contenu.Series.Item(1)
                    .Name = "Series2"
                    .ChartArea = "bar"
                    .ChartType = DataVisualization.Charting.SeriesChartType.Bar
                    .LabelBackColor = Color.White
                    .IsVisibleInLegend = False
                End With

                ' objects déclarés car n'acceptent pas l'usage de With lors du chart.Add(...)
                Dim NEWChartArea As New DataVisualization.Charting.ChartArea()
                Dim NEWLegend As New DataVisualization.Charting.Legend()

                ' Chart
                ' Chart Degust Series Bar créée en définitive par BackgroundWork...=> pas de stats à gérer dans une valeur autre que double
                ' Il s'agit d'un bar normal=>trier croissant la liste lors de l'ajout de points
                ' Les bars sont ajoutés d'emblée l'un à côté de l'autre de [0] vers bas=> ligne verte en [0] donc au dessus et rouge en dessous
                ' Cette ligne qui semble inversée n'est donc pas une erreur d'affichage et est due au fait qu'un bar normal chronologique ajoute
                ' la première valeur en premier de [0] vers le bas et vers la droite si groupage etc...et en ajoutant la ligne de 0
                ' on ajoute aussi une deuxième série débutant à [1] et toujours donc vers le bas puis la droite... d'où inversion=>LegendItemOrder
                ' = ReversedSeriesOrder
                With Me.Chart_Degust
                    .BackColor = SystemColors.Control
                    .BackGradientStyle = DataVisualization.Charting.GradientStyle.TopBottom
                    ' Chart_Degust gets a single area and legend. The reversed legend order
                    ' explained above applies to this legend only.
                    .ChartAreas.Add(NEWChartArea)
                    .Dock = DockStyle.Fill
                    .Legends.Add(NEWLegend)
                    .Parent = Me.Panel3
                    .Visible = False    ' pour l'instant car il n'y a encore pas de données
                End With

                ' Legend propri et format global
                With Me.Chart_Degust.Legends.Item(0)
                    .MaximumAutoSize = 15 ' mieux vaut utiliser cette valeur pour voir la lébgende en hauteur (largeur par défaut)
                    .ShadowOffset = 5
                    .LegendItemOrder = DataVisualization.Charting.LegendItemOrder.ReversedSeriesOrder
                End With

                ' Area propri et format
                With NEWChartArea
                    .AxisX.LabelStyle.Interval = 1
                    .AxisX.MajorTickMark.Interval = 1
                    .CursorX.IsUserEnabled = True
                    .CursorY.IsUserEnabled = True
                    .CursorX.IsUserSelectionEnabled = True
                    .CursorY.IsUserSelectionEnabled = True
                End With

                Me._LabelTitreGraphique.Onglet = RM.GetString("_LabelTitreGraphiqueOnglet")
                Me.ParamètresChartContenu = {"Pays", "sum(QuantiteDetenue)"}
                ' The tasting chart starts on the five years up to today. The dates are turned
                ' into strings with the current culture's format.
                Me.ParamètresChartDegust = {"Pays", "sum(QteConsom)", CStr(Today.AddYears(-5)), CStr(Today)}

                ' Mise à défaut des Combobox
                Me.CB_Regroupement.SelectedIndex = 0
                Me.CB_Ordonnée.SelectedIndex = 0
                Me.CB_Plage.SelectedIndex = 0
                Me.CB_Colonnes.SelectedIndex = 0

                ' The worker starts last, after the chart parameters and combo defaults are set.
                ' RunWorkerAsync throws InvalidOperationException if the worker is already busy.
                Me.BackgroundWorker1.RunWorkerAsync()

            Catch ex As Exception
                ' Any error from the Finally block is shown with its full stack text instead of
                ' stopping the load.
                MessageBox.Show(ex.ToString, "FORM_DétailCave_Load")
            End Try

        End Try

    End Sub

    ''' <summary>
    ''' Activated fires each time the form regains focus, so the config file is read again and the
    ''' window state reapplied each time. A window the user restored is maximised again if the
    ''' setting is True.
    ''' </summary>
    Private Sub FORM_DétailCave_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        Dim XML As Xmlconfig
        Dim FullScreenDisplay As Boolean

        Util.WriteTickToLog(Util.bLogPerfON, Init.Path_Log_Perfo, True, MethodBase.GetCurrentMethod.Name)

        Try
            XML = New Xmlconfig(Init.XMLfullpath, False)

            ' FullScreenDisplay
            FullScreenDisplay = CBool(XML.Settings("Display")("FullScreenDisplay").Value)
            If FullScreenDisplay = True Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.WindowState = FormWindowState.Normal
            End If

            ' Vérifie la licence mais pas à chaque activation de l'APP
            If glb_bLicenceVerifiee = True Then
                Exit Sub
            Else : glb_bLicenceVerifiee = True
            End If
            VerifierLicence()
            If IsDBempty() Then
                ' The setup dialog is modal, so activation handling waits until it closes.
                Form_IsDBempty.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "FORM_DétailCave_Activated")
        End Try
    End Sub

    ' Mono may activate the window again while it is active and one of its controls has the focus (after
    ' a message, once the window manager tells it so). It then selects its active control, a split
    ' container: the controls inside it are left (a grid ends its edit again, with its message), and the
    ' split container inside it loses its own active control and takes the focus itself, so that keys
    ' typed were lost. That activation changes nothing, and is not passed on.
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = &H6 AndAlso m.WParam <> IntPtr.Zero AndAlso bActivée AndAlso ContainsFocus Then Return
        MyBase.WndProc(m)
    End Sub

    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        bActivée = True
        MyBase.OnActivated(e)
    End Sub

    Protected Overrides Sub OnDeactivate(ByVal e As EventArgs)
        bActivée = False
        MyBase.OnDeactivate(e)
    End Sub

    Friend Sub FORM_DétailCave_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        _init = True
        Me.Focus()
    End Sub

    Private Sub FORM_DétailCave_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        _init = True
        LM = Nothing
    End Sub

    Private Sub TC_Main_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TC_Main.DrawItem

        Util.WriteTickToLog(Util.bLogPerfON, Init.Path_Log_Perfo, True, MethodBase.GetCurrentMethod.Name)

        ' Déclarations
        Dim g As Graphics = e.Graphics
        Dim sf As New StringFormat
        Dim FontTabTitle As Font
        Dim FontTabTitleSelected As Font
        Dim LstTabTitle As String()
        Dim BrushBackgroundEnabled As Brush
        Dim BrushBackgroundSelected As Brush

        ' Aligne le titre
        sf.Alignment = StringAlignment.Center

        'Action
        LstTabTitle = New String() {RM.GetString("TC_Main_LabelOnglet0"), RM.GetString("TC_Main_LabelOnglet1")}

        ' Nommage des fonts et brush
        FontTabTitle = New Font("Tahoma", 8)
        FontTabTitleSelected = New Font("Tahoma", 8, FontStyle.Bold)
        BrushBackgroundEnabled = Brushes.Silver
        BrushBackgroundSelected = SystemBrushes.Control

        ' Only the exact Selected state takes this branch. Any other state value is drawn as
        ' unselected.
        If e.State = DrawItemState.Selected Then
            ' Select
            g.FillRectangle(BrushBackgroundSelected, e.Bounds)
            ' e.Bounds donne aussi la taille de la partie non remplie... mais on ne remplira que ce qui est avec le brush SystemBrushes.Control
            g.DrawString(LstTabTitle(e.Index), FontTabTitleSelected, Brushes.Black, CSng(e.Bounds.X + TC_Main.ItemSize.Width / 2), CSng(e.Bounds.Y + 4), sf)
        Else
            ' UnSelect
            g.FillRectangle(BrushBackgroundEnabled, e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height + 2)
            g.DrawString(LstTabTitle(e.Index), FontTabTitle, Brushes.Black, CSng(e.Bounds.X + TC_Main.ItemSize.Width / 2), CSng(e.Bounds.Y + 3), sf)
        End If
        FontTabTitle.Dispose()
        FontTabTitleSelected.Dispose()
        sf.Dispose()

        ' Choisit en fonction de l'index de l'onglet
        ' Permet de mettre une image à chaque onglet
        ' Combiné à SizeMode = normal on obtient un rappel de l'image en fonction de l'item choisi avec en plus le nom résumé ci-dessus
        ' Attention : le point haut gauche e.Bounds.X(Y comprend le padding en plus de la taille de l'image -> Padding à descendre en Y si facteur en X=0
        Select Case e.Index
            Case 0
                ' Icons are drawn after the title, so they sit on top of it at 5 px right and 3 px
                ' down from the tab's corner.
                g.DrawIcon(My.Resources.icon_contenu, e.Bounds.X + 5, e.Bounds.Y + 3)
            Case 1
                ' From the first time tab 1 is drawn, the shared Util.bLogPerfON flag is switched
                ' off, so every later WriteTickToLog call that reads it stops logging, including
                ' the ones in this form.
                Util.bLogPerfON = False
                g.DrawIcon(My.Resources.icon_statistics, e.Bounds.X + 5, e.Bounds.Y + 3)
        End Select

    End Sub

#End Region

#Region "Evènements Control"

    Private Sub DG_CaveListeContenu_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DG_CaveListeContenu.MouseDown

        ' Donne la réf  de la ligne ou est cliqué le bouton droit de la souris pour la sélectionner
        ' et lancer les événements en cascade
        SelectRowOnMouseRightClick(DirectCast(sender, DataGridView), e)

    End Sub

#End Region

End Class
