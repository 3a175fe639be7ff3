public partial class LicenseManager
{
	/// <summary>
	/// Lit le champ License/sCle du fichier de paramètres dans sValeur (texte tel quel).
	/// Retourne False si le champ est absent ou vide.
	/// bAuChargement : True pour EMail, Client et SoftID lus au chargement de Form_Licence,
	/// False ailleurs ; aucun appelant n'attend de lecture différente : le champ est lu de la
	/// même façon dans les deux cas.
	/// </summary>
	public bool bLireChampLicence(string XMLPath, ref string sCle, ref string sValeur, ref bool bAuChargement)
	{
		string sDefaut = "";
		bool bNumerique = false;
		bool bBooleen = false;
		this.bLireFichierIni(XMLPath, ref sCle, ref sValeur, ref sDefaut, ref bNumerique, ref bBooleen);
		return !string.IsNullOrEmpty(sValeur);
	}

	/// <summary>
	/// La clé d'authentification (SoftID) est l'identifiant de cette machine, celui que
	/// bTesterCleAuthentification compare. Retourne False, avec la raison dans sCleEnCours,
	/// si l'identifiant de la machine est vide.
	/// </summary>
	public bool bCreerCleAuthentification(ref string sSoftID, ref string sCleEnCours)
	{
		if (string.IsNullOrEmpty(m_Cle.sMacAddress)) {
			sCleEnCours = "Identifiant de la machine introuvable : la clé d'authentification n'a pas pu être créée.";
			return false;
		}

		m_Cle.sCleAuthentification = m_Cle.sMacAddress;
		sSoftID = m_Cle.sCleAuthentification;
		sCleEnCours = "";
		return true;
	}
}
