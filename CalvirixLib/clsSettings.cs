using System;
using System.IO;
using System.Xml;
using System.Xml.Serialization;
using System.Windows.Forms;
using System.Drawing;
using System.Security.Cryptography;
using System.Text;


namespace Calvirix.Lib
{
    /// <summary>
    /// A class to store and read application settings. Data are stored in
    /// the file %APPDATA%\(company name)\(product name)\UserSettings.xml"
    /// </summary>
    public class clsSettings
    {

        private System.Drawing.Rectangle moWindowRec = new Rectangle(10,10,600,480);
        private string msUserName = "guest@vendor.example", msPassword = "", msProxyServer = "";

        private const string mscSettingFile = "UserSettings.xml";

        /// <summary>
        /// The size and position of the owner form
        /// </summary>
        public System.Drawing.Rectangle WindowRect
        {
            get { return moWindowRec; }
            set { moWindowRec = value; }
        }

        /// <summary>
        /// The position of the owner form
        /// </summary>
        public System.Drawing.Point WindowPosition
        {
            // Rectangle is a struct, so setting Location or Size changes the stored field
            // directly; WindowRect, WindowPosition and WindowSize all share one value.
            get { return moWindowRec.Location; }
            set { moWindowRec.Location = value; }
        }

        /// <summary>
        /// The size of the owner form
        /// </summary>
        public System.Drawing.Size WindowSize
        {
            get { return moWindowRec.Size; }
            set { moWindowRec.Size = value; }
        }

        public string UserName { get { return msUserName; } set { msUserName = value; } }
        public string Password { get { return msPassword; } set { msPassword = value; } }
        /// <summary>
        /// The password as it is stored in the file: encrypted for the current user. A clear
        /// Password element from an older file is still read, but it is no longer written.
        /// </summary>
        public string ProtectedPassword
        {
            get { return Convert.ToBase64String(ProtectedData.Protect(Encoding.UTF8.GetBytes(msPassword), null, DataProtectionScope.CurrentUser)); }
            set { msPassword = Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(value), null, DataProtectionScope.CurrentUser)); }
        }
        public bool ShouldSerializePassword() { return false; }
        public string ProxyServer { get { return msProxyServer; } set { msProxyServer = value; } }

        /// <summary>
        /// Loads the settings
        /// </summary>
        /// <param name="oSettings">The settings object to be loaded</param>
        public static void Load(ref clsSettings oSettings)
        {
            string sSettingFile = SettingFile();

            if (File.Exists(sSettingFile))
            {
                // XmlSerializer needs a public parameterless constructor and only round-trips
                // public read/write properties, so WindowRect, UserName, ProtectedPassword and
                // ProxyServer are what reach the file.
                XmlSerializer xs = new XmlSerializer(oSettings.GetType());
                XmlReaderSettings xrs = new XmlReaderSettings();
                // DTDs are prohibited and no resolver is set, so the settings file cannot pull in
                // external entities or documents while it is parsed.
                xrs.DtdProcessing = DtdProcessing.Prohibit;
                xrs.XmlResolver = null;
                using (StreamReader sr = new StreamReader(sSettingFile))
                using (XmlReader xr = XmlReader.Create(sr, xrs))
                {
                    // Deserialize builds a new object and the ref parameter is overwritten, so the
                    // caller's instance is replaced, not filled in; fields missing from the file keep
                    // the constructor defaults.
                    oSettings = (clsSettings)xs.Deserialize(xr);
                }
            }
            else
            {
                // On first run the defaults are written at once, so the next Load finds a file and
                // takes the deserialize branch.
                oSettings.UserName = "guest@vendor.example";
                oSettings.Password = "";
                Save(oSettings);
            }

        }

        /// <summary>
        /// Saves the settings
        /// </summary>
        /// <param name="oSettings">The settings object to be saved</param>
        public static void Save(clsSettings oSettings)
        {

            string sFolder;

            /// Check if data directory exist
            sFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData);
            // Each folder level is created in turn so that the StreamWriter below can open the
            // file; SettingFile must build the same path.
            if (!Directory.Exists(sFolder)) { Directory.CreateDirectory(sFolder); }

            /// Check if company directory exist
            sFolder = Path.Combine(sFolder, Application.CompanyName);
            if (!Directory.Exists(sFolder)) { Directory.CreateDirectory(sFolder); }

            /// Check if product directory exist
            sFolder = Path.Combine(sFolder, Application.ProductName);
            if (!Directory.Exists(sFolder)) { Directory.CreateDirectory(sFolder); }
            
            /// The complete path of the setting file
            sFolder = SettingFile();

            /// Create the serializer and the stream
            XmlSerializer xs = new XmlSerializer(oSettings.GetType());
            // StreamWriter overwrites any existing file.
            using (StreamWriter sw = new StreamWriter(sFolder))
            {
                xs.Serialize(sw, oSettings);
            }
        }

        /// <summary>
        /// The complete path of the setting file
        /// </summary>
        private static string SettingFile()
        {

            string sSettingFile;
            sSettingFile= Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData);
            sSettingFile =Path.Combine(sSettingFile, Application.CompanyName);
            sSettingFile = Path.Combine(sSettingFile,Application.ProductName);
            sSettingFile = Path.Combine(sSettingFile, mscSettingFile);
            return sSettingFile;
        }


    }
}
