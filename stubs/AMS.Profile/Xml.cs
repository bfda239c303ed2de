// Stand-in for AMS.Profile.Xml (the outside AMS.Profile library): a settings file in XML,
// <profile><section name="..."><entry name="...">value</entry></section></profile>.
using System;
using System.IO;
using System.Xml;

namespace AMS.Profile
{
    public class Xml
    {
        public string Name { get; set; } =
            Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "profile.xml");

        // The stored text of the entry, or the default when the file or the entry is missing.
        public object GetValue(string section, string entry, object defaultValue)
        {
            if (!File.Exists(Name)) return defaultValue;
            var doc = new XmlDocument();
            doc.Load(Name);
            var node = Find(doc, section, entry, false);
            return node == null ? defaultValue : node.InnerText;
        }

        // Writes the value as text into the file at once, making the file when missing.
        public void SetValue(string section, string entry, object value)
        {
            var doc = new XmlDocument();
            if (File.Exists(Name)) doc.Load(Name);
            else doc.AppendChild(doc.CreateElement("profile"));
            Find(doc, section, entry, true).InnerText = Convert.ToString(value);
            doc.Save(Name);
        }

        static XmlElement Find(XmlDocument doc, string section, string entry, bool create)
        {
            var s = Child(doc.DocumentElement, "section", section, create);
            return s == null ? null : Child(s, "entry", entry, create);
        }

        static XmlElement Child(XmlElement parent, string tag, string name, bool create)
        {
            foreach (XmlNode n in parent.ChildNodes)
                if (n is XmlElement e && e.Name == tag && e.GetAttribute("name") == name) return e;
            if (!create) return null;
            var made = parent.OwnerDocument.CreateElement(tag);
            made.SetAttribute("name", name);
            parent.AppendChild(made);
            return made;
        }
    }
}
