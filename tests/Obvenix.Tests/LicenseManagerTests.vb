''' <summary>
''' Licence checks of LicenseManager (003_My), each on its own temporary settings file.
''' </summary>
Public Class LicenseManagerTests
    Implements IDisposable

    ' Clé publique de signature, celle que Form_Licence donne à son LicenseManager.
    Const SIGN_PB_KEY As String = "<RSAKeyValue><Modulus>5cqktQwJWGmjjwiCRXBN4EL8uWSec+tewIp9qcXHK+K+UdkZc4JAJxJ07P/vdB08ItaQdkVn9cDEFsNHT3Qh70DKADttG6bEqYJoAIMgoqLFzWMvg3+8mBJMx2mVIHOeA7/qb/OXfmh43/0+610rnQywLdH6A1QERP/MdyE3TNM=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>"

    ''' <summary>
    ''' Only the path is reserved here; the file is created by the first field write. File.Delete
    ''' does not throw when the file was never created.
    ''' </summary>
    Private ReadOnly sFichier As String = IO.Path.Combine(IO.Path.GetTempPath(), "LicenseManagerTests-" & Guid.NewGuid().ToString("N") & ".xml")
    ''' <summary>
    ''' Each test gets its own LicenseManager, so changes such as SignPbKey or sMacAddress do not
    ''' reach other tests.
    ''' </summary>
    Private ReadOnly LM As New LicenseManager

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(sFichier)
    End Sub

    ''' <summary>
    ''' The cases are an empty address, one with no "@", one with no dot after "@", and a valid one.
    ''' The message comes back through the ByRef argument and stays empty on success.
    ''' </summary>
    <Theory>
    <InlineData("", False, "Entrez votre adresse e-mail")>
    <InlineData("client.exemple.fr", False, "Adresse e-mail incorrecte")>
    <InlineData("client@exemple", False, "Adresse e-mail incorrecte")>
    <InlineData("client@exemple.fr", True, "")>
    Public Sub VerifierEMail(sEMail As String, bAttendu As Boolean, sMsgAttendu As String)
        Dim sMsg As String = Nothing
        Assert.Equal(bAttendu, LM.bVerifierEMail(sEMail, sMsg))
        Assert.Equal(sMsgAttendu, sMsg)
    End Sub

    <Fact>
    Public Sub ChampsLicence_EcritsPuisRelus()
        ' Two fields are written to the same file and each is then read back by name.
        LM.bEcrireChampLicence(sFichier, "EMail", "client@exemple.fr")
        LM.bEcrireChampLicence(sFichier, "Client", "Dupont")

        Dim sValeur As String = ""
        Assert.True(LM.bLireChampLicence(sFichier, "EMail", sValeur, True))
        Assert.Equal("client@exemple.fr", sValeur)
        Assert.True(LM.bLireChampLicence(sFichier, "Client", sValeur, False))
        Assert.Equal("Dupont", sValeur)
    End Sub

    <Fact>
    Public Sub ChampLicence_AbsentOuVide_RetourneFalse()
        Dim sValeur As String = ""
        ' A field that is absent and a field written as empty both give False.
        Assert.False(LM.bLireChampLicence(sFichier, "SoftID", sValeur, False))

        LM.bEcrireChampLicence(sFichier, "SoftID", "")
        Assert.False(LM.bLireChampLicence(sFichier, "SoftID", sValeur, False))
    End Sub

    <Fact>
    Public Sub VersionEnregistree_FichierNeuf_RefuseeSansRaison()
        Dim sMsg As String = ""
        ' For a settings file that has no licence, the answer is False with an empty reason.
        Assert.False(LM.bVersionEnregistree(sFichier, sMsg))
        Assert.Equal("", sMsg)
    End Sub

    <Fact>
    Public Sub VersionEnregistree_SoftIDAutreMachine_Refusee()
        ' A SoftID that differs from this machine's id is refused with the reason
        ' "CléAuthentification".
        EcrireLicence("AUTRE-MACHINE", "a2V5MQ==", "a2V5Mg==")

        Dim sMsg As String = ""
        Assert.False(LM.bVersionEnregistree(sFichier, sMsg))
        Assert.Equal("CléAuthentification", sMsg)
    End Sub

    <Fact>
    Public Sub VersionEnregistree_ClesInvalides_Refusee()
        LM.SignPbKey = SIGN_PB_KEY
        ' Signature de la bonne longueur (clé de 1024 bits) mais fausse.
        EcrireLicence(LM.sMacAddress, "a2V5MQ==", Convert.ToBase64String(New Byte(127) {}))

        Dim sMsg As String = ""
        Assert.False(LM.bVersionEnregistree(sFichier, sMsg))
        Assert.Equal("CléActivation", sMsg)
    End Sub

    <Fact>
    Public Sub CreerCleAuthentification_EgaleIdMachine()
        Dim sSoftID As String = ""
        Dim sRaison As String = ""
        ' On success the returned SoftID equals sMacAddress, and the same value is kept in
        ' sCleAuthentification.
        Assert.True(LM.bCreerCleAuthentification(sSoftID, sRaison))
        Assert.NotEqual("", sSoftID)
        Assert.Equal(LM.sMacAddress, sSoftID)
        Assert.Equal(sSoftID, LM.sCleAuthentification)
    End Sub

    <Fact>
    Public Sub CreerCleAuthentification_SansIdMachine_Refusee()
        ' With the machine id emptied, creation fails and a reason is returned.
        LM.sMacAddress = ""
        Dim sSoftID As String = ""
        Dim sRaison As String = ""
        Assert.False(LM.bCreerCleAuthentification(sSoftID, sRaison))
        Assert.NotEqual("", sRaison)
    End Sub

    ''' <summary>
    ''' Writes all five licence fields. Client and EMail always hold valid values, so only SoftID
    ''' and the two keys vary between tests.
    ''' </summary>
    Private Sub EcrireLicence(sSoftID As String, sKey1 As String, sKey2 As String)
        LM.bEcrireChampLicence(sFichier, "Client", "Dupont")
        LM.bEcrireChampLicence(sFichier, "EMail", "client@exemple.fr")
        LM.bEcrireChampLicence(sFichier, "SoftID", sSoftID)
        LM.bEcrireChampLicence(sFichier, "Key1", sKey1)
        LM.bEcrireChampLicence(sFichier, "Key2", sKey2)
    End Sub
End Class
