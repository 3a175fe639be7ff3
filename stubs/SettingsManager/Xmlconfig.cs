// Stand-in for the outside XML settings library "SettingsManager" (not available here).
// Xmlconfig loads an XML settings file in which each key is one element, nested by path
// ("Display/Currency" is <Display><Currency>…</Currency></Display>), hands out its root
// as Settings, and saves it back with Save(path).
using System;
using System.IO;
using System.Xml.Linq;

namespace SettingsManager
{
	public class Xmlconfig : IDisposable
	{
		private readonly XDocument m_Doc;

		/// <summary>
		/// Loads the file at path. A missing file reads as empty; with create it is also
		/// written at once (empty).
		/// </summary>
		public Xmlconfig(string path, bool create)
		{
			if (File.Exists(path)) {
				m_Doc = XDocument.Load(path);
			} else {
				m_Doc = new XDocument(new XElement("Settings"));
				if (create)
					m_Doc.Save(path);
			}
			Settings = new ConfigSetting(m_Doc.Root);
		}

		/// <summary>Root of the settings.</summary>
		public ConfigSetting Settings { get; }

		public void Save(string path)
		{
			m_Doc.Save(path);
		}

		public void Dispose()
		{
		}
	}
}
