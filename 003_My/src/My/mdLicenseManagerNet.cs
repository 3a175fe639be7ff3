using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using System.Runtime.InteropServices;
using System.Security.Cryptography;
using System.Management;
using System.Text;
using System.Text.RegularExpressions;
using System.Diagnostics;
using Microsoft.VisualBasic.ApplicationServices;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.Devices;


namespace My
{
	[EditorBrowsable(EditorBrowsableState.Never)]
	[GeneratedCode("MyTemplate", "10.0.0.0")]
	internal class MyApplication : ApplicationBase
	{
		public MyApplication()
		{
		}
	}


	[EditorBrowsable(EditorBrowsableState.Never)]
	[GeneratedCode("MyTemplate", "10.0.0.0")]
	internal class MyComputer : Computer
	{
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DebuggerHidden]
		public MyComputer()
		{
		}
	}

}

public partial class LicenseManager
{
	private string m_sEMailVendeur;
	private modConstantes.TCleProtection m_Cle;
	#region "Déclaration des variables statiques"
	[DllImport("kernel32", EntryPoint = "GetVolumeInformationA", ExactSpelling = true, CharSet = System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true)]
	private static extern int GetVolumeInformation([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpRootPathName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpVolumeNameBuffer, int nVolumeNameSize, ref int lpVolumeSerialNumber, ref int lpMaximumComponentLength, ref int lpFileSystemFlags, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpFileSystemNameBuffer, int nFileSystemNameSize);
	[DllImport("shell32.dll", EntryPoint = "ShellExecuteA", ExactSpelling = true, CharSet = System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true)]
	private static extern int ShellExecute(int hwnd, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpOperation, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpFile, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpParameters, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpDirectory, int nShowCmd);
	#endregion

	private string _sLicensePbKey;
	public string LicensePbKey {
		get {
			string LicensePbKeyRet = default(string);
			LicensePbKeyRet = _sLicensePbKey;
			return LicensePbKeyRet;
		}
		set {
			{
				_sLicensePbKey = value;
			}

		}
	}

	private string _sLicensePrKey;
	public string LicensePrKey {
		get {
			string LicensePrKeyRet = default(string);
			LicensePrKeyRet = _sLicensePrKey;
			return LicensePrKeyRet;
		}
		set {
			{
				_sLicensePrKey = value;
			}

		}
	}

	private string _sSignPbKey;
	public string SignPbKey {
		get {
			string SignPbKeyRet = default(string);
			SignPbKeyRet = _sSignPbKey;
			return SignPbKeyRet;
		}
		set {
			{
				_sSignPbKey = value;
			}

		}
	}

	private string _sSignPrKey;
	public string SignPrKey {
		get {
			string SignPrKeyRet = default(string);
			SignPrKeyRet = _sSignPrKey;
			return SignPrKeyRet;
		}
		set {
			{
				_sSignPrKey = value;
			}

		}
	}

	private int _iKeysize;
	public string KeySize {
		get {
			string KeySizeRet = default(string);
			KeySizeRet = Conversions.ToString(_iKeysize);
			return KeySizeRet;
		}
		set {
			{
				_iKeysize = Conversions.ToInteger(value);
			}

		}
	}

	public string sEMailClient {
		get {
			string sEMailClientRet = default(string);
			sEMailClientRet = m_Cle.sEMail;
			return sEMailClientRet;
		}
		set {
			{
				m_Cle.sEMail = value;
			}

		}
	}

	public string sMacAddress {
		get {
			string sMacAddressRet = default(string);
			sMacAddressRet = m_Cle.sMacAddress;
			return sMacAddressRet;
		}
		set {
			{
				m_Cle.sMacAddress = value;
			}

		}
	}
	public string sClient {
		get {
			string sClientRet = default(string);
			sClientRet = m_Cle.sClient;
			return sClientRet;
		}
		set {
			{
				m_Cle.sClient = value;
			}

		}
	}

	public string sLogiciel {
		get {
			string sLogicielRet = default(string);
			sLogicielRet = m_Cle.sLogiciel;
			return sLogicielRet;
		}
		set {
			{
				m_Cle.sLogiciel = value;
			}

		}
	}


	public string sEMailVendeur {
		get {
			string sEMailVendeurRet = default(string);
			sEMailVendeurRet = m_sEMailVendeur;
			return sEMailVendeurRet;
		}
	}

	public string sCleAuthentification {
		get {
			string sCleAuthentificationRet = default(string);
			sCleAuthentificationRet = m_Cle.sCleAuthentification;
			return sCleAuthentificationRet;
		}
	}

	public bool bVersionEvaluation {
		get {
			bool bVersionEvaluationRet = default(bool);
			bVersionEvaluationRet = m_Cle.bVersionEvaluation;
			return bVersionEvaluationRet;
		}
	}


	public int iNumeroLicence {
		get {
			int iNumeroLicenceRet = default(int);
			iNumeroLicenceRet = m_Cle.iNumeroLicence;
			return iNumeroLicenceRet;
		}
	}

	public LicenseManager()
	{
		_iKeysize = 1024;
		m_sEMailVendeur = modConstantes.SALES_EMAIL;
		m_Cle.sMacAddress = GetMacAddress();
	}

	public string Encrypt(string sDataToEncrypt)
	{
		string EncryptRet = default(string);
		byte[] btDataToEncrypt;
		byte[] btEncryptedData;
		ASCIIEncoding TxtConverter = new ASCIIEncoding();
		try {
			btDataToEncrypt = TxtConverter.GetBytes(sDataToEncrypt);
			RSACryptoServiceProvider RSACrypto = new RSACryptoServiceProvider(_iKeysize);
			RSACrypto.FromXmlString(_sLicensePbKey);
			btEncryptedData = RSACrypto.Encrypt(btDataToEncrypt, false);
			RSACrypto.Clear();
			EncryptRet = Convert.ToBase64String(btEncryptedData);
		} catch (CryptographicException ex) {
			ProjectData.SetProjectError(ex);
			CryptographicException err = ex;
			string tmp = err.ToString();
			MessageBox.Show(tmp, "Encrypt");
		    EncryptRet = null;
			ProjectData.ClearProjectError();
		}

		return EncryptRet;
	}

	public string Decrypt(string sDatatoDecrypt)
	{
		string DecryptRet = default(string);
		ASCIIEncoding TxtConverter = new ASCIIEncoding();

		byte[] btEncryptedData;
		byte[] btDecryptedData;
		try {

			RSACryptoServiceProvider RSACrypto = new RSACryptoServiceProvider(_iKeysize);

			btEncryptedData = Convert.FromBase64String(sDatatoDecrypt);
			RSACrypto.FromXmlString(_sLicensePrKey);
			btDecryptedData = RSACrypto.Decrypt(btEncryptedData, false);
			RSACrypto.Clear();

			DecryptRet = TxtConverter.GetString(btDecryptedData);

		} catch (CryptographicException ex) {
			ProjectData.SetProjectError(ex);
			CryptographicException err = ex;
			string tmp = err.ToString();
			MessageBox.Show(tmp, "Decrypt");
		    DecryptRet = null;
			ProjectData.ClearProjectError();
		}

		return DecryptRet;
	}
	public string Sign(string sEncryptedData)
	{
		string SignRet = default(string);
		byte[] btSignedData;
		byte[] btEncryptedData;
		ASCIIEncoding TxtConverter = new ASCIIEncoding();
		try {
			btEncryptedData = Convert.FromBase64String(sEncryptedData);
			RSACryptoServiceProvider RSASigne = new RSACryptoServiceProvider(_iKeysize);
			RSASigne.FromXmlString(_sSignPrKey);
			btSignedData = RSASigne.SignData(btEncryptedData, new SHA1CryptoServiceProvider());
			RSASigne.Clear();
			SignRet = Convert.ToBase64String(btSignedData);
		} catch (CryptographicException ex) {
			ProjectData.SetProjectError(ex);
			CryptographicException err = ex;
			string tmp = err.ToString();
			MessageBox.Show(tmp, "Sign");
		    SignRet = null;
			ProjectData.ClearProjectError();
		}

		return SignRet;
	}

	public bool VerifySign(string sDataToVerify, string sSignedData)
	{
		bool VerifySignRet = default(bool);
		byte[] btDataToVerify;
		byte[] btSignedData;
		try {
			RSACryptoServiceProvider RSASigne = new RSACryptoServiceProvider(_iKeysize);
			RSASigne.FromXmlString(_sSignPbKey);
			btDataToVerify = Convert.FromBase64String(sDataToVerify);
			btSignedData = Convert.FromBase64String(sSignedData);
			bool blnVerifier = RSASigne.VerifyData(btDataToVerify, new SHA1CryptoServiceProvider(), btSignedData);
			RSASigne.Clear();
			VerifySignRet = blnVerifier;
		} catch (CryptographicException ex) {
			ProjectData.SetProjectError(ex);
			CryptographicException err = ex;
			string tmp = err.ToString();
			MessageBox.Show(tmp, "VerifySign");
			VerifySignRet = false;
			ProjectData.ClearProjectError();
		} catch (Exception ex) when (ex is FormatException || ex is IndexOutOfRangeException) {
			// A key that is not Base-64 (a typing slip), or an empty second key (Mono's VerifyData
			// throws on an empty signature), is refused like a wrong one.
			VerifySignRet = false;
		}
		return VerifySignRet;
	}

	public string GetMacAddress()
	{
		string GetMacAddressRet = default(string);
		ManagementObjectSearcher mos = new ManagementObjectSearcher("SELECT * FROM Win32_BIOS");

		GetMacAddressRet = "";
		foreach (ManagementObject mo in mos.Get()) {
			GetMacAddressRet = mo["SerialNumber"].ToString();
		}

		return GetMacAddressRet;
	}

	public string GetProcessorRef()
	{
		string GetProcessorRefRet = default(string);
		ManagementObject mo = null;
		ManagementClass mc = new ManagementClass("Win32_Processor");

		ManagementObjectCollection moc = mc.GetInstances();

		foreach (ManagementObject tempLoopVar_mo in moc) {
			mo = tempLoopVar_mo;
			GetProcessorRefRet = mo["ProcessorId"].ToString();
			break;
		}

		return GetProcessorRefRet;
	}

	public bool bVerifierEMail(ref string sEMail, ref string sMsgErr)
	{
		if (string.IsNullOrEmpty(sEMail)) {
			sMsgErr = "Entrez votre adresse e-mail";
			return false;

		}
		//*** Création d'un objet Regex temporaire et vérification de la syntaxe de l'adresse au Format General("XXXX@YYYY.ZZZ")
		Regex oRegex = new Regex("^([\\S]+)@([\\S]+)\\.([\\S]+)$");
		if (!oRegex.IsMatch(sEMail)) {
			sMsgErr = "Adresse e-mail incorrecte";
			return false;
		}

		sMsgErr = "";
		m_Cle.sEMail = sEMail;
		return true;

	}

	public bool bVerifyLicenseKey(string Key1, string Key2, string DataToEncrypt)
	{
		bool bVerifyLicenseKeyRet = default(bool);
		if (!this.VerifySign(Key1, Key2)) {
			bVerifyLicenseKeyRet = false;
			return bVerifyLicenseKeyRet;
		}
		if (Operators.CompareString(this.Decrypt(Key1), DataToEncrypt, false) == 0) {
			bVerifyLicenseKeyRet = true;
		}
		return bVerifyLicenseKeyRet;
	}


	public bool bVersionEnregistree(string XMLPath, ref string sMsgErr)
	{
		bool bVersionEnregistreeRet = default(bool);

		bVersionEnregistreeRet = false;
		string sKey1 = "";
		string sKey2 = "";
		string sEMail = "";
		string sClient = "";
		//'VerifyCleAuthentification
		string tmps1 = "Client";
		bool tmpboolean = false;
		if (!this.bLireChampLicence(XMLPath, ref tmps1, ref sClient, ref tmpboolean))
			return bVersionEnregistreeRet;
		tmps1 = "EMail";
		tmpboolean = false;
		if (!this.bLireChampLicence(XMLPath, ref tmps1, ref sEMail, ref tmpboolean))
			return bVersionEnregistreeRet;
		m_Cle.sClient = sClient;
		m_Cle.sEMail = sEMail;
		string sSoftID = "";
		tmps1 = "SoftID";
		tmpboolean = false;
		if (!this.bLireChampLicence(XMLPath, ref tmps1, ref sSoftID, ref tmpboolean))
			return bVersionEnregistreeRet;
		sMsgErr = "";
		if (!this.bTesterCleAuthentification(sSoftID, ref sMsgErr)) {
			sMsgErr = "CléAuthentification";
			return bVersionEnregistreeRet;
		}
		//'VerifyLicenseCode
		sKey1 = "";
		tmps1 = "Key1";
		tmpboolean = false;
		if (!this.bLireChampLicence(XMLPath, ref tmps1, ref sKey1, ref tmpboolean))
			return bVersionEnregistreeRet;
		sKey2 = "";
		tmps1 = "Key2";
		tmpboolean = false;
		if (!this.bLireChampLicence(XMLPath, ref tmps1, ref sKey2, ref tmpboolean))
			return bVersionEnregistreeRet;
		sMsgErr = "";
		if (!this.bVerifyLicenseKey(sKey1, sKey2, sSoftID)) {
			sMsgErr = "CléActivation";
			return bVersionEnregistreeRet;
		}
		return true;
	}

	public bool bTesterCleAuthentification(string sCleAuthentification, ref string sMsgErr)
	{
		bool bTesterCleAuthentificationRet = default(bool);

		try {
			//Compare le test et la clé d'authentification
			if (Operators.CompareString(sCleAuthentification, m_Cle.sMacAddress, false) == 0) {
				bTesterCleAuthentificationRet = true;
				return bTesterCleAuthentificationRet;
			} else {
				sMsgErr = "La clé d'authentification est incorrecte.";
				bTesterCleAuthentificationRet = false;
				return bTesterCleAuthentificationRet;
			}
		} catch (Exception ex) {
			ProjectData.SetProjectError(ex);
			Exception err = ex;
			MessageBox.Show(err.ToString());
			bTesterCleAuthentificationRet = false;
			ProjectData.ClearProjectError();
		}
		return bTesterCleAuthentificationRet;
	}

	public bool bEcrireChampLicence(string XMLpath, ref string sCle, string sValeur)
	{
		SettingsManager.Xmlconfig xmlReader = new SettingsManager.Xmlconfig(XMLpath, true);
		xmlReader.Settings["License"][sCle].Value = sValeur;
		xmlReader.Save(XMLpath);
		return true;
	}

	public bool bEnvoyerCourriel(string sNomDestinataire, string sCourrielDest, string sSujet, string sContenu)
	{
		bool bEnvoyerCourrielRet = default(bool);
		string lLpszMsg = null;
		string sIdentifiant = null;
		Exception err = null;
		try {
			lLpszMsg = null;
			if (sSujet.Length > 0) {
				lLpszMsg = "&Subject=" + sSujet;
			}

			if (sContenu.Length > 0) {
				lLpszMsg = lLpszMsg + "&Body=" + sContenu.Replace("\r\n", "%0D%0A").Replace("\"", "");
			}
			if (Strings.Mid(lLpszMsg, 1, 1) == "&")
				lLpszMsg = "?" + lLpszMsg.Substring(1);
			sIdentifiant = sNomDestinataire + "<" + sCourrielDest + ">";
			lLpszMsg = "mailto:" + sIdentifiant + lLpszMsg;

			int tmpInteger = 0;
			string tmps1 = "open";
			string tmps2 = null;
			string tmps3 = null;
			ShellExecute(tmpInteger, ref tmps1, ref lLpszMsg, ref tmps2, ref tmps3, 1);
			bEnvoyerCourrielRet = true;
		} catch (Exception ex) {
			ProjectData.SetProjectError(ex);
			err = ex;
			MessageBox.Show(err.ToString(), "EnvoyerCourriel");
			bEnvoyerCourrielRet = false;
			ProjectData.ClearProjectError();
		}
		return bEnvoyerCourrielRet;
	}

    private bool bLireFichierIni(string XMLpath, ref string sCle, ref string sValeur, ref string sDefaut, [Optional, DefaultParameterValue(true)] ref bool bNumerique, [Optional, DefaultParameterValue(false)] ref bool bBooleen)
    {
        bool bLireFichierIniRet = default(bool);
        SettingsManager.Xmlconfig xmlReader = new SettingsManager.Xmlconfig(XMLpath, true);

        sValeur = Convert.ToString(Coalesce(xmlReader.Settings["License"][sCle].Value, sDefaut));

        if (bNumerique && !bBooleen)
            sValeur = Conversion.Val(sValeur) + "";
        if (bBooleen && Convert.ToInt32(sValeur) != 0)
            sValeur = Convert.ToString(true);

        bLireFichierIniRet = true;
        return bLireFichierIniRet;
    }

    private void AfficherMsgErreur(ref Microsoft.VisualBasic.ErrObject Erreur, string sTitreFct = "", string sInfo = "", string sDetailMsgErr = "")
    {
        string sMsgErr = "";
        //** Si le curseur est par défaut correct.
        if (!Cursor.Current.Equals(Cursors.Default)) {
            Cursor.Current = Cursors.Default;
        }

        if (!string.IsNullOrEmpty(sTitreFct)) {
            sMsgErr = "Fonction : " + sTitreFct;
        }

        if (!string.IsNullOrEmpty(sInfo)) {
            sMsgErr = sMsgErr + "\r\n" + sInfo;
        }

        if (Erreur.Number > 0) {
            sMsgErr = sMsgErr + "\r\nErr n°" + Erreur.Number + " :";
            sMsgErr = sMsgErr + "\r\n" + Erreur.Description;
        }

        if (!string.IsNullOrEmpty(sDetailMsgErr)) {
            sMsgErr = sMsgErr + "\r\n" + sDetailMsgErr;
        }

        Interaction.MsgBox(sMsgErr, MsgBoxStyle.Critical, "Gestion de la licence");

    }
    private object Coalesce(object mastring, object replacementvalueifNull)
    {
        if (mastring == null | Information.IsDBNull(mastring)) {
            return replacementvalueifNull;
        } else {
            return mastring;
        }
    }


}
