// Stand-in for the outside XML settings library "SettingsManager" (not available here).
// ConfigSetting is one key of the settings file: an element reached from its parent by name
// (chained, or as a path "a/b/c"). Reading a key that is not in the file gives a null Value;
// writing a Value creates the missing elements.
using System.Xml.Linq;

namespace SettingsManager
{
	public class ConfigSetting
	{
		private readonly ConfigSetting m_Parent;
		private readonly string m_Nom;
		private readonly XElement m_Element;

		internal ConfigSetting(XElement racine)
		{
			m_Element = racine;
		}

		private ConfigSetting(ConfigSetting parent, string nom)
		{
			m_Parent = parent;
			m_Nom = nom;
		}

		/// <summary>Child key; a name holding "/" is a path of nested keys.</summary>
		public ConfigSetting this[string name] {
			get {
				ConfigSetting setting = this;
				foreach (string nom in name.Split('/'))
					setting = new ConfigSetting(setting, nom);
				return setting;
			}
		}

		/// <summary>Text of the key; null when the key is not in the file.</summary>
		public string Value {
			get {
				XElement element = Trouver();
				return element?.Value;
			}
			set {
				Creer().Value = value ?? "";
			}
		}

		/// <summary>Removes the key with everything under it.</summary>
		public void Remove()
		{
			Trouver()?.Remove();
		}

		private XElement Trouver()
		{
			if (m_Parent == null)
				return m_Element;
			return m_Parent.Trouver()?.Element(m_Nom);
		}

		private XElement Creer()
		{
			if (m_Parent == null)
				return m_Element;
			XElement parent = m_Parent.Creer();
			XElement element = parent.Element(m_Nom);
			if (element == null) {
				element = new XElement(m_Nom);
				parent.Add(element);
			}
			return element;
		}
	}
}
