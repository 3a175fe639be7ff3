' Restores and stores user preferences. Column order, width, visibility and freezing for three
' data grids come from an XML settings file, and a helper reads per-user values under the current
' user's Software registry key. ReadUserSettings calls SettingsToDG once per grid. SettingsToDG
' asks GetXMLSetting for each property and passes a fallback, which GetXMLSetting writes back into
' the file when the entry reads empty. DeleteUserSettings removes a grid's node, and
' SetDefaultXmlValue fills empty general entries of an already loaded Xmlconfig before saving it
' to XMLfullpath. Option Compare Text makes the module's string comparisons case-insensitive,
' including the grid-name Select Case.
Option Compare Text
Option Strict Off
Option Explicit On
Imports SettingsManager

''' <summary>
''' The members depend on two globals. XMLfullpath is the settings file path used for every read and
''' save. f holds the grids and menu items that SettingsToDG updates.
''' </summary>
Module SettingsManager
    Public Sub ReadUserSettings()
        ' This call runs before any grid is touched. GetCurrentMethod().Name supplies
        ' "ReadUserSettings" as the label, so renaming the method changes what is passed here.
        WriteTickToLog(bLogPerfON, Path_Log_Perfo,  True, System.Reflection.MethodBase.GetCurrentMethod().Name)
        Try

            ' The three grids load one after another inside a single Try. SettingsToDG traps its
            ' own errors, so a bad setting in one grid does not stop the next. This Catch is
            ' reached by failures outside it, such as reading a grid property from f.
            SettingsToDG(f.DG_CaveListeContenu)
            SettingsToDG(f.DG_HistoriqueAchats)
            SettingsToDG(f.DG_ListeDegust)

        Catch ex As Exception
            MsgBox(ex.ToString, , "ReadUserSettings")
        End Try

    End Sub

    ''' <summary>
    ''' Removes the whole XML node named after the grid, so its saved order, widths, visibility and
    ''' freezing all go at once, and then saves the file. The grid on screen keeps its current
    ''' layout until SettingsToDG runs again. At that point any entry that reads empty is refilled
    ''' with its fallback.
    ''' </summary>
    Public Sub DeleteUserSettings(DTG As DataGridView)

        Dim Setting As String() = Nothing

        Try
            ' The Using block disposes the Xmlconfig even when Remove or Save throws. The
            ' exception then reaches the Catch below.
            Using xcfg As New Xmlconfig(XMLfullpath, False)

                ' DTG.Name is the node key, the same first path element that SettingsToDG passes
                ' to GetXMLSetting, for example "DG_ListeDegust".
                xcfg.Settings(DTG.Name).Remove()

                xcfg.Save(XMLfullpath)
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "DeleteUserSettings")
        End Try

    End Sub

    ''' <summary>
    ''' Picks the branch by DTG.Name and applies each stored value to the same-named grid on f. DTG
    ''' itself supplies only its name, and an unknown name matches no Case, so nothing changes. Each
    ''' value arrives from GetXMLSetting as a string. Under Option Strict Off it converts implicitly
    ''' to Integer for DisplayIndex and Width, and to Boolean for Visible and Frozen. A value that
    ''' cannot convert, or an index outside the column range, throws, and the shared Catch then
    ''' skips every remaining line of that branch.
    ''' </summary>
    Public Sub SettingsToDG(DTG As DataGridView) 
        Try
            Select Case DTG.Name

                ' No column here gets position 0 or 1 by default, so those first positions are
                ' left to other columns of the grid. The fallbacks run up to 14, so the grid needs
                ' at least 15 columns, otherwise the DisplayIndex assignment throws
                ' ArgumentOutOfRangeException.
                Case "DG_CaveListeContenu"
                   
                    ' Display order is restored first because setting a DisplayIndex shifts the
                    ' columns between the old and new positions. For example, with A at 2, B at 3
                    ' and C at 4, moving C to 2 pushes A to 3 and B to 4. Each line can therefore
                    ' move columns already placed, so this sequence shapes the final order. Frozen
                    ' depends on display position, which is why it comes last.
                    f.DG_CaveListeContenu.Columns("QuantiteDetenue").DisplayIndex = GetXMLSetting(XMLfullpath, 2, DTG.Name, "QuantiteDetenue", "Index")
                    f.DG_CaveListeContenu.Columns("Pays").DisplayIndex = GetXMLSetting(XMLfullpath, 3, DTG.Name, "Pays", "Index")
                    f.DG_CaveListeContenu.Columns("Région").DisplayIndex = GetXMLSetting(XMLfullpath, 4, DTG.Name, "Région", "Index")
                    f.DG_CaveListeContenu.Columns("Appellation").DisplayIndex = GetXMLSetting(XMLfullpath, 5, DTG.Name, "Appellation", "Index")
                    f.DG_CaveListeContenu.Columns("Couleur").DisplayIndex = GetXMLSetting(XMLfullpath, 6, DTG.Name, "Couleur", "Index")
                    f.DG_CaveListeContenu.Columns("Domaine").DisplayIndex = GetXMLSetting(XMLfullpath, 7, DTG.Name, "Domaine", "Index")
                    f.DG_CaveListeContenu.Columns("Proprio").DisplayIndex = GetXMLSetting(XMLfullpath, 8, DTG.Name, "Proprio", "Index")
                    f.DG_CaveListeContenu.Columns("Complements").DisplayIndex = GetXMLSetting(XMLfullpath, 9, DTG.Name, "Complements", "Index")
                    f.DG_CaveListeContenu.Columns("Cuvee").DisplayIndex = GetXMLSetting(XMLfullpath, 10, DTG.Name, "Cuvee", "Index")
                    f.DG_CaveListeContenu.Columns("Cepages").DisplayIndex = GetXMLSetting(XMLfullpath, 11, DTG.Name, "Cepages", "Index")
                    f.DG_CaveListeContenu.Columns("Millesime").DisplayIndex = GetXMLSetting(XMLfullpath, 12, DTG.Name, "Millesime", "Index")
                    f.DG_CaveListeContenu.Columns("Format").DisplayIndex = GetXMLSetting(XMLfullpath, 13, DTG.Name, "Format", "Index")
                    f.DG_CaveListeContenu.Columns("Apogee").DisplayIndex = GetXMLSetting(XMLfullpath, 14, DTG.Name, "Apogee", "Index")
                    
                    ' For each column the width and visibility load first. The menu item's Checked
                    ' then copies the column's resulting Visible, so the menu shows the state
                    ' actually applied. Pays, Proprio, Complements, Cepages and Format start
                    ' hidden with a False fallback, and the rest start shown.
                    f.DG_CaveListeContenu.Columns("QuantiteDetenue").Width = GetXMLSetting(XMLfullpath, 30, DTG.Name, "QuantiteDetenue", "Width")
                    f.DG_CaveListeContenu.Columns("QuantiteDetenue").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "QuantiteDetenue", "Visible")
                    f.QtéToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("QuantiteDetenue").Visible
                    f.DG_CaveListeContenu.Columns("Pays").Width = GetXMLSetting(XMLfullpath, 70, DTG.Name, "Pays", "Width")
                    f.DG_CaveListeContenu.Columns("Pays").Visible = GetXMLSetting(XMLfullpath, False, DTG.Name, "Pays", "Visible")
                    f.PaysToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Pays").Visible
                    f.DG_CaveListeContenu.Columns("Région").Width = GetXMLSetting(XMLfullpath, 70, DTG.Name, "Région", "Width")
                    f.DG_CaveListeContenu.Columns("Région").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Région", "Visible")
                    f.RégionToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Région").Visible
                    f.DG_CaveListeContenu.Columns("Appellation").Width = GetXMLSetting(XMLfullpath, 150, DTG.Name, "Appellation", "Width")
                    f.DG_CaveListeContenu.Columns("Appellation").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Appellation", "Visible")
                    f.AppellationToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Appellation").Visible
                    f.DG_CaveListeContenu.Columns("Couleur").Width = GetXMLSetting(XMLfullpath, 90, DTG.Name, "Couleur", "Width")
                    f.DG_CaveListeContenu.Columns("Couleur").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Couleur", "Visible")
                    f.CouleurToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Couleur").Visible
                    f.DG_CaveListeContenu.Columns("Domaine").Width = GetXMLSetting(XMLfullpath, 190, DTG.Name, "Domaine", "Width")
                    f.DG_CaveListeContenu.Columns("Domaine").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Domaine", "Visible")
                    f.DomaineToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Domaine").Visible
                    f.DG_CaveListeContenu.Columns("Proprio").Width = GetXMLSetting(XMLfullpath, 160, DTG.Name, "Proprio", "Width")
                    f.DG_CaveListeContenu.Columns("Proprio").Visible = GetXMLSetting(XMLfullpath, False, DTG.Name, "Proprio", "Visible")
                    f.PropriétaireToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Proprio").Visible
                    f.DG_CaveListeContenu.Columns("Complements").Width = GetXMLSetting(XMLfullpath, 100, DTG.Name, "Complements", "Width")
                    f.DG_CaveListeContenu.Columns("Complements").Visible = GetXMLSetting(XMLfullpath, False, DTG.Name, "Complements", "Visible")
                    f.ComplémentsToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Complements").Visible
                    f.DG_CaveListeContenu.Columns("Cuvee").Width = GetXMLSetting(XMLfullpath, 160, DTG.Name, "Cuvee", "Width")
                    f.DG_CaveListeContenu.Columns("Cuvee").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Cuvee", "Visible")
                    f.CuvéeToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Cuvee").Visible
                    f.DG_CaveListeContenu.Columns("Cepages").Width = GetXMLSetting(XMLfullpath, 100, DTG.Name, "Cepages", "Width")
                    f.DG_CaveListeContenu.Columns("Cepages").Visible = GetXMLSetting(XMLfullpath, False, DTG.Name, "Cepages", "Visible")
                    f.CépagesToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Cepages").Visible
                    f.DG_CaveListeContenu.Columns("Millesime").Width = GetXMLSetting(XMLfullpath, 50, DTG.Name, "Millesime", "Width")
                    f.DG_CaveListeContenu.Columns("Millesime").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Millesime", "Visible")
                    f.MillésimeToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Millesime").Visible
                    f.DG_CaveListeContenu.Columns("Format").Width = GetXMLSetting(XMLfullpath, 100, DTG.Name, "Format", "Width")
                    f.DG_CaveListeContenu.Columns("Format").Visible = GetXMLSetting(XMLfullpath, False, DTG.Name, "Format", "Visible")
                    f.FormatToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Format").Visible
                    f.DG_CaveListeContenu.Columns("Apogee").Width = GetXMLSetting(XMLfullpath, 50, DTG.Name, "Apogee", "Width")
                    f.DG_CaveListeContenu.Columns("Apogee").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Apogee", "Visible")
                    f.ApogéeToolStripMenuItem.Checked = f.DG_CaveListeContenu.Columns("Apogee").Visible
                    'Bloquage des colonnes
                    f.DG_CaveListeContenu.Columns("QuantiteDetenue").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "QuantiteDetenue", "Frozen")
                    ' A DataGridView keeps frozen columns together from the left of the display
                    ' order, so freezing one column also freezes every column before it. Every
                    ' fallback is False, so nothing is frozen until a True has been stored.
                    f.DG_CaveListeContenu.Columns("Pays").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Pays", "Frozen")
                    f.DG_CaveListeContenu.Columns("Région").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Région", "Frozen")
                    f.DG_CaveListeContenu.Columns("Appellation").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Appellation", "Frozen")
                    f.DG_CaveListeContenu.Columns("Couleur").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Couleur", "Frozen")
                    f.DG_CaveListeContenu.Columns("Domaine").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Domaine", "Frozen")
                    f.DG_CaveListeContenu.Columns("Proprio").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Proprio", "Frozen")
                    f.DG_CaveListeContenu.Columns("Complements").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Complements", "Frozen")
                    f.DG_CaveListeContenu.Columns("Cuvee").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Cuvee", "Frozen")
                    f.DG_CaveListeContenu.Columns("Cepages").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Cepages", "Frozen")
                    f.DG_CaveListeContenu.Columns("Millesime").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Millesime", "Frozen")
                    f.DG_CaveListeContenu.Columns("Format").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Format", "Frozen")
                    f.DG_CaveListeContenu.Columns("Apogee").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Apogee", "Frozen")

                ' Runs the same three passes as the first branch over four columns, at display
                ' positions 2 to 5 by default. Every column here starts visible and unfrozen.
                Case "DG_HistoriqueAchats"

                    
                    f.DG_HistoriqueAchats.Columns("DateAchat").DisplayIndex = GetXMLSetting(XMLfullpath, 2, DTG.Name, "DateAchat", "Index")
                    f.DG_HistoriqueAchats.Columns("PrixAchat").DisplayIndex = GetXMLSetting(XMLfullpath, 3, DTG.Name, "PrixAchat", "Index")
                    f.DG_HistoriqueAchats.Columns("LieuAchat").DisplayIndex = GetXMLSetting(XMLfullpath, 4, DTG.Name, "LieuAchat", "Index")
                    f.DG_HistoriqueAchats.Columns("QteAchat").DisplayIndex = GetXMLSetting(XMLfullpath, 5, DTG.Name, "QteAchat", "Index")

                    f.DG_HistoriqueAchats.Columns("DateAchat").Width = GetXMLSetting(XMLfullpath, 75, DTG.Name, "DateAchat", "Width")
                    f.DG_HistoriqueAchats.Columns("DateAchat").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "DateAchat", "Visible")
                    f.DateAchatToolStripMenuItem.Checked = f.DG_HistoriqueAchats.Columns("DateAchat").Visible
                    f.DG_HistoriqueAchats.Columns("PrixAchat").Width = GetXMLSetting(XMLfullpath, 50, DTG.Name, "PrixAchat", "Width")
                    f.DG_HistoriqueAchats.Columns("PrixAchat").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "PrixAchat", "Visible")
                    f.PrixAchatToolStripMenuItem.Checked = f.DG_HistoriqueAchats.Columns("PrixAchat").Visible
                    f.DG_HistoriqueAchats.Columns("LieuAchat").Width = GetXMLSetting(XMLfullpath, 180, DTG.Name, "LieuAchat", "Width")
                    f.DG_HistoriqueAchats.Columns("LieuAchat").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "LieuAchat", "Visible")
                    f.LieuAchatToolStripMenuItem.Checked = f.DG_HistoriqueAchats.Columns("LieuAchat").Visible
                    f.DG_HistoriqueAchats.Columns("QteAchat").Width = GetXMLSetting(XMLfullpath, 31, DTG.Name, "QteAchat", "Width")
                    f.DG_HistoriqueAchats.Columns("QteAchat").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "QteAchat", "Visible")
                    f.QteAchatToolStripMenuItem.Checked = f.DG_HistoriqueAchats.Columns("QteAchat").Visible

                    f.DG_HistoriqueAchats.Columns("DateAchat").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "DateAchat", "Frozen")
                    f.DG_HistoriqueAchats.Columns("PrixAchat").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "PrixAchat", "Frozen")
                    f.DG_HistoriqueAchats.Columns("LieuAchat").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "LieuAchat", "Frozen")
                    f.DG_HistoriqueAchats.Columns("QteAchat").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "QteAchat", "Frozen")

                ' This grid's fallbacks use positions 0 to 12 for its thirteen listed columns, so
                ' none of its positions is left to other columns when the grid has exactly
                ' thirteen.
                Case "DG_ListeDegust"
                    'Ordre d'affichage
                    f.DG_ListeDegust.Columns("DateDegust2").DisplayIndex = GetXMLSetting(XMLfullpath, 0, DTG.Name, "DateDegust2", "Index")
                    f.DG_ListeDegust.Columns("Pays2").DisplayIndex = GetXMLSetting(XMLfullpath,  1, DTG.Name, "Pays2", "Index")
                    f.DG_ListeDegust.Columns("Région2").DisplayIndex = GetXMLSetting(XMLfullpath,  2, DTG.Name, "Région2", "Index")
                    f.DG_ListeDegust.Columns("Appellation2").DisplayIndex = GetXMLSetting(XMLfullpath, 3, DTG.Name, "Appellation2", "Index")
                    f.DG_ListeDegust.Columns("Couleur2").DisplayIndex = GetXMLSetting(XMLfullpath,  4, DTG.Name, "Couleur2", "Index")
                    f.DG_ListeDegust.Columns("Domaine2").DisplayIndex = GetXMLSetting(XMLfullpath,  5, DTG.Name, "Domaine2", "Index")
                    f.DG_ListeDegust.Columns("Cuvee2").DisplayIndex = GetXMLSetting(XMLfullpath,  6, DTG.Name, "Cuvee2", "Index")
                    f.DG_ListeDegust.Columns("Cepages2").DisplayIndex = GetXMLSetting(XMLfullpath, 7, DTG.Name, "Cepages2", "Index")
                    f.DG_ListeDegust.Columns("Millesime2").DisplayIndex = GetXMLSetting(XMLfullpath, 8, DTG.Name, "Millesime2", "Index")
                    f.DG_ListeDegust.Columns("Mets2").DisplayIndex = GetXMLSetting(XMLfullpath, 9, DTG.Name, "Mets2", "Index")
                    f.DG_ListeDegust.Columns("Guests2").DisplayIndex = GetXMLSetting(XMLfullpath, 10, DTG.Name, "Guests2", "Index")
                    f.DG_ListeDegust.Columns("Rating2").DisplayIndex = GetXMLSetting(XMLfullpath, 11, DTG.Name, "Rating2", "Index")
                    f.DG_ListeDegust.Columns("Accord2").DisplayIndex = GetXMLSetting(XMLfullpath, 12, DTG.Name, "Accord2", "Index")
                    'Largeur des colonnes
                    f.DG_ListeDegust.Columns("DateDegust2").Width = GetXMLSetting(XMLfullpath,  75, DTG.Name, "DateDegust2", "Width")
                    ' Pays2 and Cepages2 start hidden and the others start shown. As in the first
                    ' branch, each menu item copies the column's Visible after it has been set.
                    f.DG_ListeDegust.Columns("DateDegust2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "DateDegust2", "Visible")
                    f.DateDegust2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("DateDegust2").Visible
                    f.DG_ListeDegust.Columns("Pays2").Width = GetXMLSetting(XMLfullpath, 70, DTG.Name, "Pays2", "Width")
                    f.DG_ListeDegust.Columns("Pays2").Visible = GetXMLSetting(XMLfullpath, False, DTG.Name, "Pays2", "Visible")
                    f.Pays2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Pays2").Visible
                    f.DG_ListeDegust.Columns("Région2").Width = GetXMLSetting(XMLfullpath, 70, DTG.Name, "Région2", "Width")
                    f.DG_ListeDegust.Columns("Région2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Région2", "Visible")
                    f.Region2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Région2").Visible
                    f.DG_ListeDegust.Columns("Appellation2").Width = GetXMLSetting(XMLfullpath,  150, DTG.Name, "Appellation2", "Width")
                    f.DG_ListeDegust.Columns("Appellation2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Appellation2", "Visible")
                    f.Appellation2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Appellation2").Visible
                    f.DG_ListeDegust.Columns("Couleur2").Width = GetXMLSetting(XMLfullpath, 90, DTG.Name, "Couleur2", "Width")
                    f.DG_ListeDegust.Columns("Couleur2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Couleur2", "Visible")
                    f.Couleur2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Couleur2").Visible
                    f.DG_ListeDegust.Columns("Domaine2").Width = GetXMLSetting(XMLfullpath, 190, DTG.Name, "Domaine2", "Width")
                    f.DG_ListeDegust.Columns("Domaine2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Domaine2", "Visible")
                    f.Domaine2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Domaine2").Visible
                    f.DG_ListeDegust.Columns("Cuvee2").Width = GetXMLSetting(XMLfullpath, 160, DTG.Name, "Cuvee2", "Width")
                    f.DG_ListeDegust.Columns("Cuvee2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Cuvee2", "Visible")
                    f.Cuvee2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Cuvee2").Visible
                    f.DG_ListeDegust.Columns("Cepages2").Width = GetXMLSetting(XMLfullpath,  100, DTG.Name, "Cepages2", "Width")
                    f.DG_ListeDegust.Columns("Cepages2").Visible = GetXMLSetting(XMLfullpath, False, DTG.Name, "Cepages2", "Visible")
                    f.Cepages2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Cepages2").Visible
                    f.DG_ListeDegust.Columns("Millesime2").Width = GetXMLSetting(XMLfullpath,  50, DTG.Name, "Millesime2", "Width")
                    f.DG_ListeDegust.Columns("Millesime2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Millesime2", "Visible")
                    f.Millesime2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Millesime2").Visible
                    f.DG_ListeDegust.Columns("Mets2").Width = GetXMLSetting(XMLfullpath,  150, DTG.Name, "Mets2", "Width")
                    f.DG_ListeDegust.Columns("Mets2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Mets2", "Visible")
                    f.Mets2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Mets2").Visible
                    f.DG_ListeDegust.Columns("Guests2").Width = GetXMLSetting(XMLfullpath,  100, DTG.Name, "Guests2", "Width")
                    f.DG_ListeDegust.Columns("Guests2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Guests2", "Visible")
                    f.Guests2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Guests2").Visible
                    f.DG_ListeDegust.Columns("Rating2").Width = GetXMLSetting(XMLfullpath,  80, DTG.Name, "Rating2", "Width")
                    f.DG_ListeDegust.Columns("Rating2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Rating2", "Visible")
                    f.Rating2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Rating2").Visible
                    f.DG_ListeDegust.Columns("Accord2").Width = GetXMLSetting(XMLfullpath,  80, DTG.Name, "Accord2", "Width")
                    f.DG_ListeDegust.Columns("Accord2").Visible = GetXMLSetting(XMLfullpath, True, DTG.Name, "Accord2", "Visible")
                    f.Accord2ToolStripMenuItem.Checked = f.DG_ListeDegust.Columns("Accord2").Visible
                    'Bloquage des colonnes

                    f.DG_ListeDegust.Columns("DateDegust2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "DateDegust2", "Frozen")
                    f.DG_ListeDegust.Columns("Pays2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Pays2", "Frozen")
                    f.DG_ListeDegust.Columns("Région2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Région2", "Frozen")
                    f.DG_ListeDegust.Columns("Appellation2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Appellation2", "Frozen")
                    f.DG_ListeDegust.Columns("Couleur2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Couleur2", "Frozen")
                    f.DG_ListeDegust.Columns("Domaine2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Domaine2", "Frozen")
                    f.DG_ListeDegust.Columns("Cuvee2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Cuvee2", "Frozen")
                    f.DG_ListeDegust.Columns("Cepages2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Cepages2", "Frozen")
                    f.DG_ListeDegust.Columns("Millesime2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Millesime2", "Frozen")
                    f.DG_ListeDegust.Columns("Mets2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Mets2", "Frozen")
                    f.DG_ListeDegust.Columns("Guests2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Guests2", "Frozen")
                    f.DG_ListeDegust.Columns("Rating2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Rating2", "Frozen")
                    f.DG_ListeDegust.Columns("Accord2").Frozen = GetXMLSetting(XMLfullpath, False, DTG.Name, "Accord2", "Frozen")

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "SettingsToDG")
        End Try

    End Sub


    ''' <summary>
    ''' Opens HKEY_CURRENT_USER\Software\&lt;ProductName&gt;, creating either key if it is absent,
    ''' and returns the value named Id_setting as a string. A failure in CreateSubKey is not caught
    ''' here and reaches the caller.
    ''' </summary>
    Public Function GetRegistrySetting(Id_setting As String, Optional defaultValue As String = Nothing) As String
        Dim oSoftKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software")
        Dim oRegkey As Microsoft.Win32.RegistryKey
        Try
            ' The parent Software key is closed as soon as the child is opened, and the child key
            ' stays usable on its own afterwards.
            oRegkey = oSoftKey.CreateSubKey(Application.ProductName)
        Finally
            oSoftKey.Close()
        End Try
        ' The result stays Nothing if the read below throws, so the caller receives Nothing after
        ' the message box.
        GetRegistrySetting = Nothing

        Try
            ' Only a missing value is seeded. An existing empty string is not Nothing, so it is
            ' kept as it is. Without a default, a missing value stays missing and nothing is
            ' written.
            If oRegkey.GetValue(Id_setting) Is Nothing AndAlso Not defaultValue Is Nothing then
                oRegkey.SetValue(Id_setting, defaultValue)
            End If
            ' CStr of a missing value gives Nothing. A non-string value such as a DWORD 5 comes
            ' back as "5".
            GetRegistrySetting = CStr(oRegkey.GetValue(Id_setting))
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "GetRegistrySetting")
        Finally
            ' Closing in Finally releases the key on the error path as well.
            oRegkey.Close()
        End Try
    End Function


    ''' <summary>
    ''' Fills each general entry that reads empty with its fallback and leaves entries that are
    ''' already set alone. It then saves, even when nothing changed, always to XMLfullpath. xcfg is
    ''' not disposed here, so the caller keeps ownership. Nothing is caught here, so a failing Item
    ''' or Save reaches the caller.
    ''' </summary>
    Public Sub SetDefaultXmlValue(ByVal xcfg As Xmlconfig)

        ' Under VB string comparison both an empty string and a Nothing string equal vbNullString,
        ' so either counts as unset.
        If xcfg.Settings.Item("DBfolder").Value = vbNullString Then
            ' The fallback is the user's Documents folder joined to the product name with a
            ' backslash, as in <Documents>\<ProductName>.
            xcfg.Settings.Item("DBfolder").Value = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & Application.ProductName
        End If

        If xcfg.Settings.Item("CultureInfo").Value = vbNullString Then
            xcfg.Settings.Item("CultureInfo").Value = "fr-FR"
        End If

        ' Item calls chain down the tree. Display, Backup, Network and Maintenance are sub-nodes
        ' that hold their own entries.
        If xcfg.Settings.Item("Display").Item("Currency").Value = vbNullString Then
            xcfg.Settings.Item("Display").Item("Currency").Value = "€"
        End If

        If xcfg.Settings.Item("Backup").Item("IsPeriodicBackup").Value = vbNullString Then
            ' Under Option Strict Off, the Boolean and Integer defaults below go through Value's own
            ' type by implicit conversion.
            xcfg.Settings.Item("Backup").Item("IsPeriodicBackup").Value = DEFAULT_IS_PERIODIC_BACKUP
        End If

        If xcfg.Settings.Item("Backup").Item("BackupFrequency").Value = vbNullString Then
            xcfg.Settings.Item("Backup").Item("BackupFrequency").Value = DEFAULT_BACKUP_FREQUENCY
        End If

        If xcfg.Settings.Item("Backup").Item("IsDeleteOldBackup").Value = vbNullString Then
            xcfg.Settings.Item("Backup").Item("IsDeleteOldBackup").Value = DEFAULT_IS_DELETE_OLD_BACKUP
        End If

        If xcfg.Settings.Item("Backup").Item("BackupMaxOldness").Value = vbNullString Then
            xcfg.Settings.Item("Backup").Item("BackupMaxOldness").Value = DEFAULT_BACKUP_MAX_OLDNESS
        End If

        ' HasProxy, FullScreenDisplay and IsLogPerfo default to False, and IsAutomaticUpdate
        ' defaults to True.
        If xcfg.Settings.Item("Network").Item("HasProxy").Value = vbNullString Then
            xcfg.Settings.Item("Network").Item("HasProxy").Value = False
        End If

        If xcfg.Settings.Item("Display").Item("FullScreenDisplay").Value = vbNullString Then
            xcfg.Settings.Item("Display").Item("FullScreenDisplay").Value = False
        End If

        If xcfg.Settings.Item("Maintenance").Item("IsAutomaticUpdate").Value= vbNullString Then
            xcfg.Settings.Item("Maintenance").Item("IsAutomaticUpdate").Value = True
        End If

        If xcfg.Settings.Item("Maintenance").Item("IsLogPerfo").Value = vbNullString Then
            xcfg.Settings.Item("Maintenance").Item("IsLogPerfo").Value = False
        End If

        xcfg.Save(XMLfullpath)
    End Sub

    ''' <summary>
    ''' Reads one value whose path is sNode joined by "/". For example, ("DG_ListeDegust", "Pays2",
    ''' "Width") gives "DG_ListeDegust/Pays2/Width". An empty value with a non-Nothing default is
    ''' stored and saved before it is returned. Any failure shows a message; a file access failure
    ''' returns the default, any other failure returns Nothing.
    ''' </summary>
    Public Function GetXMLSetting(ByVal sPath As String, defaultvalue As Object, ParamArray sNode() As String) As String
        GetXMLSetting = Nothing
        ' Appending to a Nothing string behaves like appending to an empty one. If the constructor
        ' fails, the name is still Nothing, so the IOException message names no parameter.
        Dim sParamName As String = Nothing
        Dim Config As ConfigSetting
        Dim xcfg As Xmlconfig
        Try
            ' A new Xmlconfig is built on every call. SettingsToDG calls this once per property,
            ' 52 times for the first grid alone.
            xcfg = New Xmlconfig(sPath, False)
            ' With no node names, sNode(0) throws IndexOutOfRangeException, which the general
            ' Catch turns into a message and a Nothing result.
            Config = xcfg.Settings.Item(sNode(0))

            ' Joins every element but the last with a trailing slash, then appends the last.
            ' ("A","B","C") builds "A/", then "A/B/", then "A/B/C". A single element skips the
            ' loop and is used as it is.
            For i As Integer = 0 To sNode.Count - 2

                sParamName &= sNode(i) & "/"
            Next
            sParamName &= sNode(sNode.Count - 1)


            ' When the value is empty and there is no default, the file is left untouched and the
            ' empty value is returned.
            If xcfg.Settings.Item(sParamName).Value = String.Empty _
                    AndAlso defaultvalue IsNot Nothing Then
                ' Saving right away makes the fallback persist without any later save by the
                ' caller. After one full SettingsToDG pass, every entry that read empty holds its
                ' fallback.
                xcfg.Settings.Item(sParamName).Value = defaultvalue
                GetXMLSetting = defaultvalue
                xcfg.Save(sPath)
            End If

            ' The result is read back from the setting rather than taken from defaultvalue, so a
            ' default such as True or 70 passes through Value and is converted to String on
            ' return.
            GetXMLSetting = xcfg.Settings.Item(sParamName).Value
            xcfg.Dispose()

        Catch ex As System.IO.IOException
            MessageBox.Show("Le paramètre " & sParamName & " n'a pas pu être sauvegardé", "GetXMLSetting")
            ' Returns the fallback as text, so 70 gives "70" and True gives "True". The grid still
            ' gets a usable value when the file cannot be written.
            Return CStr(defaultvalue)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GetXMLSetting")
            ' Returns Nothing for every other failure. The implicit conversions in SettingsToDG
            ' turn that into 0 for DisplayIndex and Width and into False for Visible and Frozen.
            Return Nothing
        End Try

    End Function

End Module
