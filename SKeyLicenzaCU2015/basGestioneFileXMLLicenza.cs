/*
 * Keeps license values as text in one XML file in the machine-wide application data folder,
 * addressed by section and key. Each read reloads the file and yields an empty string if the file
 * or node is absent; each write loads or creates the document, adds missing elements and saves the
 * whole file.
 */
using System;
using System.IO;
using System.Xml;

namespace SKeyLicenzaCU2015
{
    // ----------------------------------------------------------------------
    // Archivio della licenza: un file XML nella cartella comune della macchina
    // (<Licenza><Sezione><Chiave>valore</Chiave></Sezione></Licenza>)
    // ----------------------------------------------------------------------
    public static class basGestioneFileXMLLicenza
    {
        private static readonly string NomeFile = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "CU2015", "Licenza.xml");

        // ----------------------------------------------------------------------
        public static string mLeggiDatoXml(string Sezione, string Chiave)
        {
            if (!File.Exists(NomeFile)) return "";
            XmlDocument doc = new XmlDocument();
            doc.Load(NomeFile);
            // Section and key form an XPath under the root, so both must be valid element names;
            // only the first match is read.
            XmlNode nodo = doc.DocumentElement.SelectSingleNode(Sezione + "/" + Chiave);
            return nodo == null ? "" : nodo.InnerText;
        }

        // ----------------------------------------------------------------------
        public static void mScriviDatoXml(string Sezione, string Chiave, string Valore)
        {
            XmlDocument doc = new XmlDocument();
            if (File.Exists(NomeFile))
                doc.Load(NomeFile);
            else
            {
                Directory.CreateDirectory(Path.GetDirectoryName(NomeFile));
                doc.AppendChild(doc.CreateElement("Licenza"));
            }
            // Absent section or key elements are appended before assignment, so an existing value
            // is overwritten and a new one is created.
            XmlNode sez = doc.DocumentElement.SelectSingleNode(Sezione) ?? doc.DocumentElement.AppendChild(doc.CreateElement(Sezione));
            XmlNode nodo = sez.SelectSingleNode(Chiave) ?? sez.AppendChild(doc.CreateElement(Chiave));
            nodo.InnerText = Valore;
            doc.Save(NomeFile);
        }
    }
}
