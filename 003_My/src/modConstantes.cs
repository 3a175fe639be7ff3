/*
 * Constants and the key record used by LicenseManager, which keeps one TCleProtection value and
 * fills it from the licence file and the machine.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;


[StandardModule]
internal sealed class modConstantes
{

	public struct TCleProtection
	{
		public bool bVersionEvaluation;
		public int iNumeroLicence;
		/// <summary>
		/// LicenseManager fills this with the BIOS serial number from Win32_BIOS, and the licence
		/// file's SoftID must match it exactly.
		/// </summary>
		public string sMacAddress;
		public string sClient;
		public string sLogiciel;
		public string sEMail;
		public string sCleAuthentification;
		public string sCleActivation1;
		public string sCleActivation2;
	}

	public const bool bDebug = true;
	public const bool bRelease = false;
	public const string MSGBOX_TITLE = "Gestion de la licence";
	public const string SALES_EMAIL = "ventes@editeur.example ";
	public const bool bTrapErr = false;
}
