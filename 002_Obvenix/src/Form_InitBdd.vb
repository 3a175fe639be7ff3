' Lets the user choose the folder that holds the BacchData.db database, either by opening a file
' already there or by writing a fresh one from the embedded ObvenixDataInit resource, and then
' stores that folder as the DBfolder setting of the XML configuration. Load fills the path box
' from that setting, the browse button can replace it, and OK validates the path, acts according
' to the RB_Create choice, saves the setting and closes with DialogResult.OK.
Imports SettingsManager
Imports System.Resources

Public Class Form_InitBdd
    ''' <summary>
    ''' Set on Load; the OK handler reads all its localized messages from it, so it stays Nothing
    ''' until the form has loaded.
    ''' </summary>
    Dim RM As ResourceManager = Nothing

    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
    End Sub

    Private Sub Form_InitBdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xmlConfig As New Xmlconfig(XMLfullpath, False)
        ' The resource base name is the product name followed by ".Lang", looked up in the
        ' assembly that defines this form.
        RM = New ResourceManager(Application.ProductName & ".Lang", GetType(Form_InitBdd).Assembly)
        TXT_Path.Text = xmlConfig.Settings("DBfolder").Value
        ' The browser opens at My Documents, not at the stored folder shown in the text box.
        FolderBrowserDialog.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim xmlConfig As New Xmlconfig(XMLfullpath, False)
        Dim SelectedDBfolder As String

        SelectedDBfolder = TXT_Path.Text

        Try
            If IsValidPath(SelectedDBfolder) Then
                ' This runs before the mode is checked, so the folder is created even when an
                ' existing file is expected and then turns out to be missing.
                System.IO.Directory.CreateDirectory(SelectedDBfolder)
                ' In open mode, the folder is accepted only if BacchData.db already exists there.
                If RB_Create.Checked = False Then
                    If System.IO.File.Exists(IO.Path.Combine(SelectedDBfolder, "BacchData.db")) Then

                        xmlConfig.Settings("DBfolder").Value = SelectedDBfolder
                        xmlConfig.Save(XMLfullpath)
                        DialogResult = Windows.Forms.DialogResult.OK
                        Me.Dispose()

                    Else
                        ErrorProvider1.SetError(TXT_Path, RM.GetString("TXT_PathDBfileMissing") & " BacchData.db")
                        Beep()
                    End If

                ElseIf RB_Create.Checked = True Then

                    If System.IO.File.Exists(IO.Path.Combine(SelectedDBfolder, "BacchData.db")) Then
                        If MessageBox.Show(RM.GetString("TXT_FileAlreadyExists1") & " BacchData.db " & RM.GetString("TXT_FileAlreadyExists2") & vbCrLf & RM.GetString("TXT_FileAlreadyExists3"), RM.GetString("TXT_FileAlreadyExists4"), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
                            Exit Sub
                        Else : IO.File.WriteAllBytes(IO.Path.Combine(SelectedDBfolder, "Bacch_temp.db"), My.Resources.ObvenixDataInit)
                            ' The fresh database was written under a temporary name first, then
                            ' copied over BacchData.db with overwrite on, and the temporary file
                            ' is removed afterwards.
                            IO.File.Copy(IO.Path.Combine(SelectedDBfolder, "Bacch_temp.db"), IO.Path.Combine(SelectedDBfolder, "BacchData.db"), True)
                            IO.File.Delete(IO.Path.Combine(SelectedDBfolder, "Bacch_temp.db"))
                            MessageBox.Show(RM.GetString("TXT_FileAlreadyExists5"), RM.GetString("TXT_FileAlreadyExists4"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' Application.Exit returns to this method, so execution still reaches
                            ' the lines below and saves the folder setting.
                            Application.Exit()
                        End If
                    Else : IO.File.WriteAllBytes(IO.Path.Combine(SelectedDBfolder, "BacchData.db"), My.Resources.ObvenixDataInit)
                    End If

                    xmlConfig.Settings("DBfolder").Value = SelectedDBfolder
                    xmlConfig.Save(XMLfullpath)
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Dispose()

                End If
            Else
                ErrorProvider1.SetError(TXT_Path, RM.GetString("TXT_PathUnvalidFolder"))
                Beep()
            End If
        Catch ex As Exception
            ' Any I/O or configuration failure is shown as the full exception text, and the
            ' setting is not saved.
            MessageBox.Show(ex.ToString, "OK_Button_Click")
            Return
        End Try

    End Sub

    Private Sub Quit_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quit_Button.Click
        ' Closes the dialog as Cancel without touching the configuration.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub BT_Path_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Path.Click
        If FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TXT_Path.Text = FolderBrowserDialog.SelectedPath
        End If
    End Sub


End Class
