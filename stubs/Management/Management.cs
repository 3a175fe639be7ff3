// Stand-in for System.Management (WMI), which Mono does not implement.
// It answers only the device queries the licence code makes on this machine:
// Win32_BIOS.SerialNumber and Win32_Processor.ProcessorId, both given this machine's id
// (the systemd machine id, or the host name when there is none).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;

namespace System.Management
{
	public class ManagementObjectSearcher
	{
		private readonly string m_Classe;

		/// <param name="queryString">"SELECT … FROM &lt;class&gt;"</param>
		public ManagementObjectSearcher(string queryString)
		{
			int i = queryString.LastIndexOf(" FROM ", StringComparison.OrdinalIgnoreCase);
			m_Classe = queryString.Substring(i + " FROM ".Length).Trim();
		}

		public ManagementObjectCollection Get()
		{
			return new ManagementObjectCollection(m_Classe);
		}
	}

	public class ManagementClass
	{
		private readonly string m_Classe;

		public ManagementClass(string path)
		{
			m_Classe = path;
		}

		public ManagementObjectCollection GetInstances()
		{
			return new ManagementObjectCollection(m_Classe);
		}
	}

	/// <summary>The instances of one class: one object for the classes answered, none otherwise.</summary>
	public class ManagementObjectCollection : IEnumerable
	{
		private readonly List<ManagementObject> m_Objets = new List<ManagementObject>();

		internal ManagementObjectCollection(string classe)
		{
			switch (classe.ToUpperInvariant()) {
				case "WIN32_BIOS":
					m_Objets.Add(new ManagementObject("SerialNumber", IdMachine()));
					break;
				case "WIN32_PROCESSOR":
					m_Objets.Add(new ManagementObject("ProcessorId", IdMachine()));
					break;
			}
		}

		public IEnumerator GetEnumerator()
		{
			return m_Objets.GetEnumerator();
		}

		private static string IdMachine()
		{
			const string sFichier = "/etc/machine-id";
			if (File.Exists(sFichier)) {
				string sId = File.ReadAllText(sFichier).Trim();
				if (sId != "")
					return sId;
			}
			return Environment.MachineName;
		}
	}

	public class ManagementObject
	{
		private readonly Dictionary<string, object> m_Proprietes = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);

		internal ManagementObject(string propriete, object valeur)
		{
			m_Proprietes[propriete] = valeur;
		}

		/// <summary>Value of a property; null when the object does not have it.</summary>
		public object this[string propertyName] {
			get {
				object valeur;
				m_Proprietes.TryGetValue(propertyName, out valeur);
				return valeur;
			}
		}
	}
}
