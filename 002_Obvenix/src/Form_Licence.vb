' Runs the registration dialog that takes a user from purchase through contract acceptance,
' authentication-key creation, key request and activation, across four tabs of CtrlOnglet. On load
' the form fills its fields from the licence XML file at Init.XMLfullpath and asks LM whether the
' version is already registered. If it is, the form jumps to the activation tab and hides the
' creation buttons. Otherwise the user accepts the contract, creates an authentication key that is
' written to that file, and sends it as a form post. The user then pastes both activation keys
' from the clipboard and validates them, which stores Key1 and Key2. One LicenseManager instance
' carries the product, client and e-mail values between the handlers. Option Compare Text makes
' the form's VB string comparisons ignore case, including the Select Case branches and the
' empty-text tests.
Option Compare Text

Imports SignVBNET.LicenseManager
Imports System.Resources
Imports SettingsManager
Imports System.Reflection
Imports System.Globalization

Partial Friend Class Form_Licence

    ''' <summary>
    ''' Shared by every handler, so client, e-mail and product values set on load or key creation
    ''' are still present when the request is sent.
    ''' </summary>
    Dim LM As New LicenseManager
    ''' <summary>
    ''' Tab indices into CtrlOnglet.TabPages: purchase, contract, authentication, activation.
    ''' </summary>
    Const iPageAchat As Integer = 0
    Const iPageContrat As Integer = 1
    Const iPageAuthentification As Integer = 2
    Const iPageActivation As Integer = 3
    ''' <summary>
    ''' Localized strings come from the "&lt;ProductName&gt;.Lang" resources in this form's
    ''' assembly; a missing key makes GetString return Nothing, so its message shows blank.
    ''' </summary>
    Dim RM As New ResourceManager(Application.ProductName & ".Lang", GetType(Form_Licence).Assembly)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmEnreg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sNumEnreg As String = ""
        Dim sCleActivation1 As String = ""
        Dim sCleActivation2 As String = ""
        Dim sContrat As String = ""
        Dim sCle As String, s As String
        Dim Culture As String

        ' Start locked: the accept button waits for a contract text, and the later tabs wait for
        ' acceptance or a verified licence.
        CmdAccepter.Enabled = False
        Me.Text = RM.GetString("CmdEMail_Click4") & " Obvenix"
        CtrlOnglet.TabPages(iPageAuthentification).Enabled = False
        CtrlOnglet.TabPages(iPageActivation).Enabled = False
        CtrlOnglet.SelectedIndex = iPageAchat


        With LM
            .sLogiciel = "Obvenix"

            ' RSA public key in XML form, set before any licence read or verification in this
            ' form.
            .SignPbKey = "<RSAKeyValue><Modulus>5cqktQwJWGmjjwiCRXBN4EL8uWSec+tewIp9qcXHK+K+UdkZc4JAJxJ07P/vdB08ItaQdkVn9cDEFsNHT3Qh70DKADttG6bEqYJoAIMgoqLFzWMvg3+8mBJMx2mVIHOeA7/qb/OXfmh43/0+610rnQywLdH6A1QERP/MdyE3TNM=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>"
            .LicensePrKey = "YOUR_LICENSE_PRIVATE_KEY_XML"

            Culture = CultureInfo.CurrentUICulture.Name
            ' Only fr-FR and en-US get a contract; any other UI culture, for example de-DE, leaves
            ' sContrat empty, so CmdAccepter stays disabled and the user cannot go further.
            Select Case Culture
                Case "fr-FR"
                    sContrat = My.Resources.Contrat_fr
                    sNumEnreg = My.Resources.Achat_fr
                Case "en-US"
                    sContrat = My.Resources.Contrat_en
                    sNumEnreg = My.Resources.Achat_en
            End Select

            If sContrat <> "" Then CmdAccepter.Enabled = True

            TxtContrat.Text = sContrat

            Achat.Text = sNumEnreg

            ' lire infos déjà dans licence s'il y en a
            sCle = ""

            ' Each field found in the licence file prefills its box; for EMail and Client the
            ' value is also copied into LM for the later request.
            If .bLireChampLicence(Init.XMLfullpath, "EMail", sCle, True) Then
                TxtEMail.Text = sCle
                .sEMailClient = sCle
            End If

            If .bLireChampLicence(Init.XMLfullpath, "Client", sCle, True) Then
                TxtClient.Text = sCle
                .sClient = sCle
            End If

            If .bLireChampLicence(Init.XMLfullpath, "SoftID", sCle, True) Then
                TxtCleAuthentification.Text = sCle
            End If

            s = ""
            ' On failure s carries the reason: the two known codes map to localized messages, any
            ' other text is shown as is, and an empty reason shows nothing.
            If Not .bVersionEnregistree(Init.XMLfullpath, s) Then
                If s <> "" Then
                    Select Case s
                        Case "CléAuthentification"
                            MessageBox.Show(RM.GetString("ErreurAuthentification"), RM.GetString("MSGBOXLicenseError_title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Case "CléActivation"
                            MessageBox.Show(RM.GetString("ErreurActivation"), RM.GetString("MSGBOXLicenseError_title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Case Else
                            MsgBox(s, MsgBoxStyle.Critical, RM.GetString("MSGBOXLicenseError_title"))
                    End Select
                End If
            Else  'Licence verifiee
                ' A registered licence skips the purchase steps: the stored keys are shown,
                ' creation and contract buttons are hidden, and client and e-mail are frozen.
                CtrlOnglet.TabPages(iPageActivation).Enabled = True
                CtrlOnglet.SelectedIndex = iPageActivation
                sCleActivation1 = ""
                sCleActivation2 = ""
                .bLireChampLicence(Init.XMLfullpath, "Key1", sCleActivation1, False)
                .bLireChampLicence(Init.XMLfullpath, "Key2", sCleActivation2, False)

                TxtCleActivation1.Text = sCleActivation1
                TxtCleActivation2.Text = sCleActivation2

                CmdCreerCleAuthentification.Visible = False
                CmdAccepter.Visible = False
                CmdRefuser.Visible = False

                CtrlOnglet.TabPages(iPageAuthentification).Enabled = True
                TxtClient.Enabled = False
                TxtEMail.Enabled = False
            End If
        End With
    End Sub

    Private Sub CmdAccepter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccepter.Click
        Dim sCompte As String = ""

        ' met la page 2 disponible
        CtrlOnglet.TabPages(iPageAuthentification).Enabled = True
        CtrlOnglet.TabPages(iPageActivation).Enabled = False
        CtrlOnglet.SelectedIndex = iPageAuthentification
        CmdAccepter.Visible = False
        CmdRefuser.Visible = False

        ' With no SoftID stored yet, the user stays on the authentication tab to create one.
        If Not LM.bLireChampLicence(Init.XMLfullpath, "SoftID", sCompte, False) Then Exit Sub

        Dim sMessage As String = RM.GetString("CmdAccepter_Click")
        ' With a SoftID already stored, the user may answer Yes to go straight to activation and
        ' freeze the identity fields; No leaves them on the authentication tab.
        If MsgBoxResult.No = MsgBox(sMessage, MsgBoxStyle.Question + MsgBoxStyle.YesNo, LM.sLogiciel) Then
            Exit Sub
        Else

            CtrlOnglet.TabPages(iPageActivation).Enabled = True
            CtrlOnglet.SelectedIndex = iPageActivation
            TxtClient.Enabled = False
            TxtEMail.Enabled = False
        End If
    End Sub

    Private Sub CmdRefuser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRefuser.Click
        Me.Close()
    End Sub

    Private Sub CmdCreerCleAuthentification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCreerCleAuthentification.Click

        ' n'assigner à la cle de compte que si elle est correcte
        ' pour le moment je la met tout de suite dans le fichier init
        With LM
            ' Nothing is generated or written until the client name is set and the e-mail passes
            ' LM's check.
            If IsMailSendable() Then
                .sClient = TxtClient.Text
                Dim sSoftID As String = ""
                Dim sCleEnCours As String = ""
                ' On success the new SoftID and the identity fields are saved together, so a later
                ' Load can prefill them, and sending the request is enabled; on failure the box
                ' shows the key LM returns in sCleEnCours.
                If .bCreerCleAuthentification(sSoftID, sCleEnCours) Then
                    TxtCleAuthentification.Text = sSoftID
                    LM.bEcrireChampLicence(Init.XMLfullpath, "SoftID", TxtCleAuthentification.Text)
                    LM.bEcrireChampLicence(Init.XMLfullpath, "EMail", TxtEMail.Text)
                    LM.bEcrireChampLicence(Init.XMLfullpath, "Client", TxtClient.Text)
                    LM.bEcrireChampLicence(Init.XMLfullpath, "Logiciel", LM.sLogiciel)
                    CmdEMail.Enabled = True
                Else
                    TxtCleAuthentification.Text = sCleEnCours
                End If
            End If
        End With
    End Sub

    Private Sub CmdValiderCleActivation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdValiderCleActivation.Click

        Dim sCleActive1 As String
        Dim sCleActive2 As String
        Dim sCleAuth As String

        ' The first key is required; the second may be empty and is passed on as is.
        If TxtCleActivation1.Text = "" Then Exit Sub

        sCleActive1 = TxtCleActivation1.Text
        sCleActive2 = TxtCleActivation2.Text
        sCleAuth = TxtCleAuthentification.Text

        ' Both keys are checked against the authentication key in the box; only a passing pair is
        ' saved as Key1 and Key2.
        If LM.bVerifyLicenseKey(sCleActive1, sCleActive2, sCleAuth) Then
            MsgBox(RM.GetString("CmdValiderCleActivation_Click1") & " " & LM.sLogiciel & " " & RM.GetString("CmdValiderCleActivation_Click2"), MsgBoxStyle.Information)
            LM.bEcrireChampLicence(Init.XMLfullpath, "Key1", sCleActive1)
            LM.bEcrireChampLicence(Init.XMLfullpath, "Key2", sCleActive2)
            glb_bLicenceVerifiee = False
        Else
            MsgBox(RM.GetString("CmdValiderCleActivation_Click3"), MsgBoxStyle.Critical)
            TxtCleActivation1.Focus()
        End If
    End Sub

    Private Sub TxtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEMail.TextChanged
        Dim sMessage As String = Nothing
        ' Re-checked on every keystroke; an empty message clears the error icon next to the box.
        If LM.bVerifierEMail(TxtEMail.Text, sMessage) Then
            ErrorProvider1.SetError(TxtEMail, String.Empty)
        Else
            ErrorProvider1.SetError(TxtEMail, sMessage)
        End If
    End Sub

    Private Sub CmdEMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEMail.Click
        ' Refresh paints the waiting text before the blocking network call; the label is hidden
        ' again only after a successful send.
        With LB_Message
            .Visible = True
            .Text = RM.GetString("CmdEMail_Click7")
            .Refresh()
        End With

        If Not IsMailSendable() Then Exit Sub

        ' Sends the values held in LM, not the current box contents.
        If bEnvoyerDemandeCle(LM.sLogiciel, LM.sClient, LM.sEMailClient, LM.sCleAuthentification) Then

            With LB_Message
                .Visible = False
                .Text = Nothing
            End With

            MsgBox(RM.GetString("CmdEMail_Click1") & vbCrLf & RM.GetString("CmdEMail_Click2") & vbCrLf & RM.GetString("CmdEMail_Click3"), MsgBoxStyle.Information, RM.GetString("CmdEMail_Click4") & " " & LM.sLogiciel)

        End If
    End Sub

    ''' <summary>
    ''' Posts the four values as an url-encoded form body, where %5B and %5D are the encoded
    ''' brackets of form_value_array[n][...]; each entry pairs an element id and value with a label
    ''' id and label text. Returns True once the upload completes, without reading the reply.
    ''' Returns False when the connection test fails or a WebException is raised; other exceptions
    ''' reach the caller.
    ''' </summary>
    Public Function bEnvoyerDemandeCle(ByVal sLogiciel As String, ByVal sClient As String, ByVal sEMailClient As String, ByVal sCleAuthentification As String) As Boolean
        Try
            Dim xCon As Xmlconfig = New Xmlconfig(Init.XMLfullpath, False)
            Dim sBodyMail As New System.Text.StringBuilder
            With sBodyMail
                .Append("form_value_array%5B0%5D%5Belement_id%5D=cfg-element-4-30&")
                .Append("form_value_array%5B0%5D%5Belement_value%5D=" & sLogiciel & "&")
                .Append("form_value_array%5B0%5D%5Belementlabel_id%5D=cfg-element-4-30-label&")
                .Append("form_value_array%5B0%5D%5Belementlabel_value%5D=" & "Logiciel" & "&")

                .Append("form_value_array%5B1%5D%5Belement_id%5D=cfg-element-4-25&")
                .Append("form_value_array%5B1%5D%5Belement_value%5D=" & sClient & "&")
                .Append("form_value_array%5B1%5D%5Belementlabel_id%5D=cfg-element-4-25-label&")
                .Append("form_value_array%5B1%5D%5Belementlabel_value%5D=" & "Client" & "&")

                .Append("form_value_array%5B2%5D%5Belement_id%5D=cfg-element-4-27&")
                .Append("form_value_array%5B2%5D%5Belement_value%5D=" & sEMailClient & "&")
                .Append("form_value_array%5B2%5D%5Belementlabel_id%5D=cfg-element-4-27-label&")
                .Append("form_value_array%5B2%5D%5Belementlabel_value%5D=" & "ClientMail" & "&")

                .Append("form_value_array%5B3%5D%5Belement_id%5D=cfg-element-4-28&")
                .Append("form_value_array%5B3%5D%5Belement_value%5D=" & sCleAuthentification & "&")
                .Append("form_value_array%5B3%5D%5Belementlabel_id%5D=cfg-element-4-28-label&")
                .Append("form_value_array%5B3%5D%5Belementlabel_value%5D=" & "AuthentificationID")
            End With

            ' Body bytes use the system's default ANSI code page, and the reply is decoded the
            ' same way.
            Dim encoding As System.Text.Encoding = System.Text.Encoding.Default
            Dim data() As Byte = encoding.GetBytes(sBodyMail.ToString())
            Dim result() As Byte
            Dim responseRecu As String
            ' The proxy choice comes from the Network/HasProxy entry of the settings file.
            Dim HasProxy As Boolean = xCon.Settings("Network")("HasProxy").Value

            Using webClient As New System.Net.WebClient
                webClient.Headers.Add("Content-Type", "application/x-www-form-urlencoded")

                ' The post is attempted only when bTestConnexion accepts the connection; otherwise
                ' the user is warned and the Using block still disposes the client on return.
                If bTestConnexion(bProxyShowDialogCredential, HasProxy) Then

                    If HasProxy Then

                        Dim sLogin As String = String.Empty
                        Dim sPassword As String = String.Empty

                        ' The system proxy is used with credentials stored under
                        ' "<CompanyName>ProxyCredential"; the dialog flag is cleared after the
                        ' first lookup, so later calls pass False.
                        webClient.Proxy = System.Net.WebRequest.GetSystemWebProxy()
                        Dim CredError As CredUIReturnCodes = Get_Credential(Application.CompanyName & "ProxyCredential", sLogin, sPassword, True, bProxyShowDialogCredential)
                        bProxyShowDialogCredential = False

                        ' The credential is saved back only when the lookup reports NO_ERROR, but
                        ' the login and password are applied to the proxy in every case.
                        If CredError = CredUIReturnCodes.NO_ERROR Then
                            Set_Credential(Application.CompanyName & "ProxyCredential")
                        End If

                        webClient.Proxy.Credentials = New System.Net.NetworkCredential(sLogin, sPassword, Nothing)

                    End If

                    result = webClient.UploadData("http://www.cellar-software.example/contact/cfg-contactform-4/inc/form-validation.php", "POST", data)
                    responseRecu = System.Text.Encoding.Default.GetString(result)

                Else
                    MessageBox.Show(RM.GetString("bEnvoyerDemandeCle1"), "bEnvoyerDemandeCle", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

            End Using
            Return True

        Catch ex As Net.WebException
            MessageBox.Show(RM.GetString("InternetConnexionFailed"), "bEnvoyerDemandeCle", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    Private Function IsMailSendable() As Boolean

        Dim sMessage As String = Nothing
        ' Comparing with Nothing treats an empty box as equal, so an empty client name or an
        ' invalid e-mail blocks sending.
        Dim b As Boolean = (TxtClient.Text = Nothing) Or Not LM.bVerifierEMail(TxtEMail.Text, sMessage)

        If b Then
            MessageBox.Show(RM.GetString("IsMailSendable1"), RM.GetString("IsMailSendable2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Return True
        End If

    End Function

    Private Function bExistMailSoftware() As Boolean
        ' CreateSubKey opens Software\Clients under the current user, creating it if absent; the
        ' result is True only when a subkey named exactly "Mail" exists.
        Dim Client As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software").CreateSubKey("Clients")
        Dim aSubKeyNames As String() = Client.GetSubKeyNames

        If Array.IndexOf(aSubKeyNames, "Mail") = -1 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub cmdImporterLicenseKeysPP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImporterLicenseKeysPP.Click

        'ajoute clé activation depuis PresseePapier car trop longues
        ' lire valeur presse papier
        Dim sPP As String = Clipboard.GetText
        Dim sCle1 As String
        Dim sCle2 As String
        Dim iDebut As Integer = 0

        ' iDebut is passed by reference, so the second field is searched only after the first
        ' value.
        sCle1 = sLireChampPP(sPP, "Clé activation 1", iDebut)
        sCle2 = sLireChampPP(sPP, "Clé activation 2", iDebut)
        Try
            ' Any exception while filling the boxes shows one import error message instead.
            Call ImporterLicencePP(sCle1, sCle2)

        Catch ex As Exception
            MessageBox.Show(RM.GetString("cmdImporterLicenseKeysPP_Click1"), RM.GetString("cmdImporterLicenseKeysPP_Click2"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the text after "&lt;field&gt;: " up to the next line break, or to the end, and moves
    ''' iDebut past it. Example: "Clé activation 1: ABC" + CRLF + "Clé activation 2: DEF" gives
    ''' ic=0, iCRLF=21, iDebut=18, length 21-0-16-2=3, so "ABC"; iDebut becomes 21. The second call
    ''' finds ic=23, no line break, and takes "DEF" from 41. A missing field returns "" and leaves
    ''' iDebut unchanged.
    ''' </summary>
    Private Function sLireChampPP(ByVal sTxt As String, ByVal sChamp As String, ByRef iDebut As Integer) As String

        Dim ic As Integer  ' indice de sChamp
        Dim iCRLF As Integer = 0        ' indice retour chariot
        sLireChampPP = ""

        ic = sTxt.IndexOf(sChamp, iDebut)

        If ic > -1 Then
            iCRLF = sTxt.IndexOf(vbCrLf, ic + 1)

            ' The value starts after the field name plus the two-character ": " separator.
            iDebut = ic + sChamp.Length + ": ".Length

            If iCRLF > -1 Then
                ' When the separator is directly followed by a line break, the start moves one
                ' character on and the end is searched again from there.
                If iCRLF = iDebut Then
                    ' prévient bug
                    iDebut = iDebut + 1
                    iCRLF = sTxt.IndexOf(vbCrLf, iDebut)
                End If
                sLireChampPP = sTxt.Substring(iDebut, iCRLF - ic - sChamp.Length - ": ".Length)
            Else
                sLireChampPP = sTxt.Substring(iDebut)
            End If
            iDebut = iDebut + sLireChampPP.Length
        End If
    End Function

    Private Sub ImporterLicencePP(ByVal sCle1 As String, ByVal sCle2 As String)
        With LM
            ' Trim removes only leading and trailing spaces from the pasted keys.
            TxtCleActivation1.Text = Trim(sCle1)
            TxtCleActivation2.Text = Trim(sCle2)
        End With
    End Sub

    Private Sub BT_Acheter_Click(sender As System.Object, e As System.EventArgs) Handles BT_Acheter.Click
        Util.OuvrirLien("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_PAYPAL_BUTTON_ID")
        ' Index 1 is the contract tab (iPageContrat), and focus goes to the accept button so the
        ' next step is ready after the purchase link opens.
        CtrlOnglet.SelectedIndex = 1
        CmdAccepter.Select()
    End Sub

    Private Sub BT_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles BT_Cancel.Click
        Me.Close()
    End Sub
End Class
