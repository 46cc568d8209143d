/*
 * Keeps the program's local settings in one XML document held in a static field, loaded or created
 * by Init and written back to CONFIGURACION.XML by Grabar. Init must run before any property is
 * used, because every accessor reads or writes a node of that shared document. Init also upgrades
 * older files step by step according to the number in VERSION, adding elements and saving after
 * each step. Each property maps one element to a typed value, and an empty element stands for a
 * sentinel such as DateTime.MinValue or Int16.MinValue. Setters change only the in-memory
 * document, so callers must call Grabar to keep their changes.
 */
using Melrilia_Datos_TP;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Xml;
using static Melrilia_Datos_TP.mTipos;

namespace DrabeTor
{
    /// <summary>
    /// All members are static, so the whole program shares one configuration document.
    /// </summary>
    public class oConfiguracionLocal
    {
        /// <summary>
        /// Shared by every accessor and null until Init runs, so touching any property earlier
        /// throws NullReferenceException.
        /// </summary>
        private static XmlDocument XmlConfiguracion;

        /// <summary>
        /// Passed as both trailing arguments of the library's DES calls in PASSWORD_SQLSERVER; text
        /// stored under one value no longer round-trips through the getter if this value changes.
        /// </summary>
        private const string CLAVE_DES = "CLAVE_DES_PLACEHOLDER";

        /// <summary>
        /// Content written for a new file: VERSION 9 and every element the properties use, all
        /// empty. Because it starts at 9, a freshly created file still goes through the version 10
        /// step in Init.
        /// </summary>
        private const string plantilla = "<CONFIGURACION><VERSION>9</VERSION><SERVIDOR_SQLSERVER></SERVIDOR_SQLSERVER><INSTANCIA_SQLSERVER></INSTANCIA_SQLSERVER><LOGIN_NAME_SQLSERVER></LOGIN_NAME_SQLSERVER><PASSWORD_SQLSERVER></PASSWORD_SQLSERVER><NOMBRE_BASE_DATOS></NOMBRE_BASE_DATOS><HARDKEY_CONEXION></HARDKEY_CONEXION><HARDKEY_IP></HARDKEY_IP><INFORMES_FECHA></INFORMES_FECHA><INFORMES_FECHA_DESDE></INFORMES_FECHA_DESDE><INFORMES_FECHA_HASTA></INFORMES_FECHA_HASTA><INFORMES_LEGAJO></INFORMES_LEGAJO><INFORMES_CODIGO_GRUPO></INFORMES_CODIGO_GRUPO><INFORMES_CODIGO_AREA></INFORMES_CODIGO_AREA><INFORMES_CODIGO_RELOJ></INFORMES_CODIGO_RELOJ><INFORMES_MOSTRAR_DETALLES></INFORMES_MOSTRAR_DETALLES><INFORMES_MOSTRAR_FICHADAS></INFORMES_MOSTRAR_FICHADAS><INFORMES_MOSTRAR_FICHADAS_OMITIDAS></INFORMES_MOSTRAR_FICHADAS_OMITIDAS><BUSCAR_LEGAJO></BUSCAR_LEGAJO><BUSCAR_FECHA_DESDE></BUSCAR_FECHA_DESDE><BUSCAR_FECHA_HASTA></BUSCAR_FECHA_HASTA><BUSCAR_TIPO_REGISTRO_FICHADA></BUSCAR_TIPO_REGISTRO_FICHADA><BUSCAR_CODIGO_GRUPO></BUSCAR_CODIGO_GRUPO><BUSCAR_CODIGO_RELOJ></BUSCAR_CODIGO_RELOJ><BUSCAR_REGISTRO_FICHADA_ACTIVO></BUSCAR_REGISTRO_FICHADA_ACTIVO><BUSCAR_REGISTRO_FICHADA_ANULADO></BUSCAR_REGISTRO_FICHADA_ANULADO><FINGER_PRINT></FINGER_PRINT>\r\n<LICENCIA_FINGERPRINT></LICENCIA_FINGERPRINT>\r\n<NUMERO_ABONADO></NUMERO_ABONADO>\r\n</CONFIGURACION>";

    /// <summary>
    /// Loads or creates the file, then applies the upgrade steps in ascending order. Each step
    /// raises VERSION and saves, so a file at version 7 runs steps 8, 9 and 10 in one call, while a
    /// file at 10 or above is loaded untouched.
    /// </summary>
    public static void Init()
        {
            XmlConfiguracion = new XmlDocument();
            // With no resolver, loading does not fetch external resources, such as a DTD, that the
            // file refers to.
            XmlConfiguracion.XmlResolver = null;
            if (System.IO.File.Exists(oConfiguracionPATHs.PATH_ACTUAL + @"\CONFIGURACION.XML"))
            {
                XmlConfiguracion.Load(oConfiguracionPATHs.PATH_ACTUAL + @"\CONFIGURACION.XML");
            }
            else
            {
                // A missing file is created from the template and saved at once, so the file
                // exists before the upgrade checks run.
                XmlConfiguracion.LoadXml(plantilla);
                Grabar();
            }

            // Files older than version 8 lack the three report display flags. They are appended
            // under the document's first child node and then given their defaults.
            if (VERSION < 8)
            {
                // Any exception here is discarded: the VB error object is set and then cleared.
                // VERSION is still raised to 8, so the step is not retried on the next start.
                try
                {
                    XmlConfiguracion.ChildNodes[0].AppendChild(XmlConfiguracion.CreateElement("INFORMES_MOSTRAR_DETALLES"));
                    XmlConfiguracion.ChildNodes[0].AppendChild(XmlConfiguracion.CreateElement("INFORMES_MOSTRAR_FICHADAS"));
                    XmlConfiguracion.ChildNodes[0].AppendChild(XmlConfiguracion.CreateElement("INFORMES_MOSTRAR_FICHADAS_OMITIDAS"));
                    // These setters find the new elements through a // search, so they must run
                    // after the appends above.
                    INFORMES_MOSTRAR_DETALLES = true;
                    INFORMES_MOSTRAR_FICHADAS = false;
                    INFORMES_MOSTRAR_FICHADAS_OMITIDAS = true;
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    ProjectData.ClearProjectError();
                }
                VERSION = 8;
                Grabar();
            }

            // Unlike the version 8 step, this step has no try block. An exception leaves VERSION
            // unchanged and propagates out of Init.
            if (VERSION < 9)
            {
                // Versión 8 -> 9
                XmlConfiguracion.ChildNodes[0].AppendChild(XmlConfiguracion.CreateElement("NUMERO_ABONADO"));
                // Both elements are appended before NUMERO_ABONADO is assigned, since its setter
                // throws if its element does not exist yet.
                XmlConfiguracion.ChildNodes[0].AppendChild(XmlConfiguracion.CreateElement("LICENCIA_FINGERPRINT"));
                NUMERO_ABONADO = "000000";
                VERSION = 9;
                Grabar();
            }

            // Writes fixed connection values straight into the nodes and overwrites whatever the
            // file held. The password text goes in as stored, bypassing the PASSWORD_SQLSERVER
            // setter's encryption, and is decrypted by that getter on later reads.
            if (VERSION < 10)
            {
                // These lookups are relative to the root element, while the properties search the
                // whole document with //. Both reach the same nodes in the template's layout.
                XmlConfiguracion.DocumentElement.SelectSingleNode("SERVIDOR_SQLSERVER").InnerText = "servidor-sql.example";
                XmlConfiguracion.DocumentElement.SelectSingleNode("INSTANCIA_SQLSERVER").InnerText = "SQLEXPRESS";
                XmlConfiguracion.DocumentElement.SelectSingleNode("LOGIN_NAME_SQLSERVER").InnerText = "USUARIO_SQL_PLACEHOLDER";
                XmlConfiguracion.DocumentElement.SelectSingleNode("PASSWORD_SQLSERVER").InnerText = "PASSWORD_CIFRADA_PLACEHOLDER";
                VERSION = 10;
                Grabar();
            }
        }

        /// <summary>
        /// Writes the whole in-memory document over CONFIGURACION.XML. Only Init's creation and
        /// upgrade steps call this by themselves; property setters never do.
        /// </summary>
        public static void Grabar()
        {
            XmlConfiguracion.Save(oConfiguracionPATHs.PATH_ACTUAL + @"\CONFIGURACION.XML");
        }

        /// <summary>
        /// Parsed on every read. Empty or non-numeric text makes Convert.ToInt32 throw, and a
        /// missing element throws NullReferenceException.
        /// </summary>
        public static int VERSION
        {
            get { return Convert.ToInt32(XmlConfiguracion.SelectSingleNode("//VERSION").InnerText); }
            set { XmlConfiguracion.SelectSingleNode("//VERSION").InnerText = value.ToString(); }
        }

        /// <summary>
        /// Plain text settings like this one are read and written unchanged; a missing element
        /// throws on either access.
        /// </summary>
        public static string LOGIN_NAME_SQLSERVER
        {
            get { return XmlConfiguracion.SelectSingleNode("//LOGIN_NAME_SQLSERVER").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//LOGIN_NAME_SQLSERVER").InnerText = value; }
        }

        /// <summary>
        /// The element holds encrypted text. The getter decrypts on every read and the setter
        /// encrypts on every write, so callers only ever handle the plain value.
        /// </summary>
        public static string PASSWORD_SQLSERVER
        {
            get { return Melrilia_Encripta_Lib.Module1.DesencriptaDES(XmlConfiguracion.SelectSingleNode("//PASSWORD_SQLSERVER").InnerText, CLAVE_DES, CLAVE_DES); }
            set { XmlConfiguracion.SelectSingleNode("//PASSWORD_SQLSERVER").InnerText = Melrilia_Encripta_Lib.Module1.EncriptaDES(value, CLAVE_DES, CLAVE_DES); }
        }

        public static string SERVIDOR_SQLSERVER
        {
            get { return XmlConfiguracion.SelectSingleNode("//SERVIDOR_SQLSERVER").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//SERVIDOR_SQLSERVER").InnerText = value; }
        }

        public static string INSTANCIA_SQLSERVER
        {
            get { return XmlConfiguracion.SelectSingleNode("//INSTANCIA_SQLSERVER").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//INSTANCIA_SQLSERVER").InnerText = value; }
        }

        public static string NOMBRE_BASE_DATOS
        {
            get { return XmlConfiguracion.SelectSingleNode("//NOMBRE_BASE_DATOS").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//NOMBRE_BASE_DATOS").InnerText = value; }
        }

        public static string HARDKEY_CONEXION
        {
            get { return XmlConfiguracion.SelectSingleNode("//HARDKEY_CONEXION").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//HARDKEY_CONEXION").InnerText = value; }
        }

        public static string HARDKEY_IP
        {
            get { return XmlConfiguracion.SelectSingleNode("//HARDKEY_IP").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//HARDKEY_IP").InnerText = value; }
        }

        /// <summary>
        /// Written with the pattern dd/MM/yyyy, so 5 March 2024 is stored day first as 05/03/2024
        /// where the date separator is a slash, and read back with DateTime.TryParse. Empty or
        /// unparsable text reads as DateTime.MinValue, and writing MinValue empties the element, so
        /// MinValue means no date.
        /// </summary>
        public static DateTime INFORMES_FECHA
        {
            get
            {
                if (!DateTime.TryParse(XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA").InnerText, out DateTime tryFecha))
                {
                    return DateTime.MinValue;
                }
                return tryFecha;
            }
            set
            {
                if (DateTime.Compare(value, DateTime.MinValue) != 0)
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA").InnerText = Strings.Format(value, "dd/MM/yyyy");
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA").InnerText = "";
                }
            }
        }

        /// <summary>
        /// Same empty-means-MinValue rule and dd/MM/yyyy storage as INFORMES_FECHA.
        /// </summary>
        public static DateTime INFORMES_FECHA_DESDE
        {
            get
            {
                if (!DateTime.TryParse(XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA_DESDE").InnerText, out DateTime tryFecha))
                {
                    return DateTime.MinValue;
                }
                return tryFecha;
            }
            set
            {
                if (DateTime.Compare(value, DateTime.MinValue) != 0)
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA_DESDE").InnerText = Strings.Format(value, "dd/MM/yyyy");
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA_DESDE").InnerText = "";
                }
            }
        }

        /// <summary>
        /// Same empty-means-MinValue rule and dd/MM/yyyy storage as INFORMES_FECHA.
        /// </summary>
        public static DateTime INFORMES_FECHA_HASTA
        {
            get
            {
                if (!DateTime.TryParse(XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA_HASTA").InnerText, out DateTime tryFecha))
                {
                    return DateTime.MinValue;
                }
                return tryFecha;
            }
            set
            {
                if (DateTime.Compare(value, DateTime.MinValue) != 0)
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA_HASTA").InnerText = Strings.Format(value, "dd/MM/yyyy");
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_FECHA_HASTA").InnerText = "";
                }
            }
        }

        public static string INFORMES_LEGAJO
        {
            get { return XmlConfiguracion.SelectSingleNode("//INFORMES_LEGAJO").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//INFORMES_LEGAJO").InnerText = value; }
        }

        /// <summary>
        /// Int16.MinValue (-32768) stands for no code: empty or unparsable text reads as it, and
        /// writing it empties the element. For example, 12 is stored as "12", and "abc" reads back
        /// as -32768.
        /// </summary>
        public static Int16 INFORMES_CODIGO_GRUPO
        {
            get
            {
                if (!Int16.TryParse(XmlConfiguracion.SelectSingleNode("//INFORMES_CODIGO_GRUPO").InnerText, out Int16 tryInt16))
                {
                    return Int16.MinValue;
                }
                return tryInt16;
            }
            set
            {
                if (value != Int16.MinValue)
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_CODIGO_GRUPO").InnerText = value.ToString();
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_CODIGO_GRUPO").InnerText = "";
                }
            }
        }

        /// <summary>
        /// Same Int16.MinValue sentinel rule as INFORMES_CODIGO_GRUPO.
        /// </summary>
        public static Int16 INFORMES_CODIGO_RELOJ
        {
            get
            {
                if (!Int16.TryParse(XmlConfiguracion.SelectSingleNode("//INFORMES_CODIGO_RELOJ").InnerText, out Int16 tryInt16))
                {
                    return Int16.MinValue;
                }
                return tryInt16;
            }
            set
            {
                if (value != Int16.MinValue)
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_CODIGO_RELOJ").InnerText = value.ToString();
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//INFORMES_CODIGO_RELOJ").InnerText = "";
                }
            }
        }

        /// <summary>
        /// Kept as free text, unlike the group and clock codes, which are parsed as Int16.
        /// </summary>
        public static string INFORMES_CODIGO_AREA
        {
            get { return XmlConfiguracion.SelectSingleNode("//INFORMES_CODIGO_AREA").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//INFORMES_CODIGO_AREA").InnerText = value.ToString(); }
        }

        /// <summary>
        /// Stored as bool.ToString text (True or False). bool.TryParse accepts either letter case,
        /// and empty or other text reads as false, so a new file shows these flags off until they
        /// are set.
        /// </summary>
        public static bool INFORMES_MOSTRAR_DETALLES
        {
            get
            {
                if (!bool.TryParse(XmlConfiguracion.SelectSingleNode("//INFORMES_MOSTRAR_DETALLES").InnerText, out var tryBool))
                {
                    return false;
                }
                return tryBool;
            }
            set { XmlConfiguracion.SelectSingleNode("//INFORMES_MOSTRAR_DETALLES").InnerText = value.ToString(); }
        }

        public static bool INFORMES_MOSTRAR_FICHADAS
        {
            get
            {
                if (!bool.TryParse(XmlConfiguracion.SelectSingleNode("//INFORMES_MOSTRAR_FICHADAS").InnerText, out var tryBool))
                {
                    return false;
                }
                return tryBool;
            }
            set { XmlConfiguracion.SelectSingleNode("//INFORMES_MOSTRAR_FICHADAS").InnerText = value.ToString(); }
        }

        public static bool INFORMES_MOSTRAR_FICHADAS_OMITIDAS
        {
            get
            {
                if (!bool.TryParse(XmlConfiguracion.SelectSingleNode("//INFORMES_MOSTRAR_FICHADAS_OMITIDAS").InnerText, out var tryBool))
                {
                    return false;
                }
                return tryBool;
            }
            set { XmlConfiguracion.SelectSingleNode("//INFORMES_MOSTRAR_FICHADAS_OMITIDAS").InnerText = value.ToString(); }
        }

        public static string BUSCAR_LEGAJO
        {
            get { return XmlConfiguracion.SelectSingleNode("//BUSCAR_LEGAJO").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//BUSCAR_LEGAJO").InnerText = value; }
        }

        /// <summary>
        /// Same empty-means-MinValue rule and dd/MM/yyyy storage as INFORMES_FECHA.
        /// </summary>
        public static DateTime BUSCAR_FECHA_DESDE
        {
            get
            {
                if (!DateTime.TryParse(XmlConfiguracion.SelectSingleNode("//BUSCAR_FECHA_DESDE").InnerText, out DateTime tryFecha))
                {
                    return DateTime.MinValue;
                }
                return tryFecha;
            }
            set
            {
                if (DateTime.Compare(value, DateTime.MinValue) != 0)
                {
                    XmlConfiguracion.SelectSingleNode("//BUSCAR_FECHA_DESDE").InnerText = Strings.Format(value, "dd/MM/yyyy");
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//BUSCAR_FECHA_DESDE").InnerText = "";
                }
            }
        }

        /// <summary>
        /// Same empty-means-MinValue rule and dd/MM/yyyy storage as INFORMES_FECHA.
        /// </summary>
        public static DateTime BUSCAR_FECHA_HASTA
        {
            get
            {
                if (!DateTime.TryParse(XmlConfiguracion.SelectSingleNode("//BUSCAR_FECHA_HASTA").InnerText, out DateTime tryFecha))
                {
                    return DateTime.MinValue;
                }
                return tryFecha;
            }
            set
            {
                if (DateTime.Compare(value, DateTime.MinValue) != 0)
                {
                    XmlConfiguracion.SelectSingleNode("//BUSCAR_FECHA_HASTA").InnerText = Strings.Format(value, "dd/MM/yyyy");
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//BUSCAR_FECHA_HASTA").InnerText = "";
                }
            }
        }

        /// <summary>
        /// The only getter that checks for a missing element. A missing element, empty text or text
        /// that is not a byte (such as 300) all give the enum's default value; otherwise the byte
        /// is cast straight to the enum, with no check that it matches a declared member.
        /// </summary>
        public static TiposRegistroFichadaENUM BUSCAR_TIPO_REGISTRO_FICHADA
        {
            get
            {
                var nodo = XmlConfiguracion.SelectSingleNode("//BUSCAR_TIPO_REGISTRO_FICHADA");
                if (!(nodo == null || string.IsNullOrEmpty(nodo.InnerText)))
                {
                    if (byte.TryParse(nodo.InnerText, out byte value))
                    {
                        return (TiposRegistroFichadaENUM)value;
                    }
                    else
                    {
                        return default(TiposRegistroFichadaENUM);
                    }
                }
                return default(TiposRegistroFichadaENUM);
            }
            set
            {
                // The default value is stored as an empty element, mirroring the getter. Any other
                // value is written as its byte number, so a member equal to 2 becomes "2".
                if (value != default(TiposRegistroFichadaENUM))
                {
                    XmlConfiguracion.SelectSingleNode("//BUSCAR_TIPO_REGISTRO_FICHADA").InnerText = Conversions.ToString((byte)value);
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//BUSCAR_TIPO_REGISTRO_FICHADA").InnerText = "";
                }
            }
        }

        /// <summary>
        /// Free text here, while the report group code is parsed as Int16.
        /// </summary>
        public static string BUSCAR_CODIGO_GRUPO
        {
            get { return XmlConfiguracion.SelectSingleNode("//BUSCAR_CODIGO_GRUPO").InnerText; }
            set { XmlConfiguracion.SelectSingleNode("//BUSCAR_CODIGO_GRUPO").InnerText = value; }
        }

        /// <summary>
        /// Same Int16.MinValue sentinel rule as INFORMES_CODIGO_RELOJ.
        /// </summary>
        public static short BUSCAR_CODIGO_RELOJ
        {
            get
            {
                if (!Int16.TryParse(XmlConfiguracion.SelectSingleNode("//BUSCAR_CODIGO_RELOJ").InnerText, out short tryInt16))
                {
                    return Int16.MinValue;
                }
                return tryInt16;
            }
            set
            {
                if (value != Int16.MinValue)
                {
                    XmlConfiguracion.SelectSingleNode("//BUSCAR_CODIGO_RELOJ").InnerText = value.ToString();
                }
                else
                {
                    XmlConfiguracion.SelectSingleNode("//BUSCAR_CODIGO_RELOJ").InnerText = "";
                }
            }
        }

        /// <summary>
        /// Same rule as the report flags: only text that bool.TryParse accepts reads as true, and
        /// anything else reads as false.
        /// </summary>
        public static bool BUSCAR_REGISTRO_FICHADA_ACTIVO
        {
            get
            {
                if (!bool.TryParse(XmlConfiguracion.SelectSingleNode("//BUSCAR_REGISTRO_FICHADA_ACTIVO").InnerText, out var tryBool))
                {
                    return false;
                }
                return tryBool;
            }
            set { XmlConfiguracion.SelectSingleNode("//BUSCAR_REGISTRO_FICHADA_ACTIVO").InnerText = value.ToString(); }
        }

        public static bool BUSCAR_REGISTRO_FICHADA_ANULADO
        {
            get
            {
                if (!bool.TryParse(XmlConfiguracion.SelectSingleNode("//BUSCAR_REGISTRO_FICHADA_ANULADO").InnerText, out var tryBool))
                {
                    return false;
                }
                return tryBool;
            }
            set { XmlConfiguracion.SelectSingleNode("//BUSCAR_REGISTRO_FICHADA_ANULADO").InnerText = value.ToString(); }
        }

        /// <summary>
        /// Filled with "000000" by the version 9 step and returned as raw text with no sentinel
        /// handling, so an empty element reads as an empty string.
        /// </summary>
        public static string NUMERO_ABONADO
        {
            get
            {
                return XmlConfiguracion.SelectSingleNode("//NUMERO_ABONADO").InnerText;
            }
            set { XmlConfiguracion.SelectSingleNode("//NUMERO_ABONADO").InnerText = value.ToString(); }
        }

        /// <summary>
        /// Appended empty by the version 9 step and also empty in the template; read and written as
        /// plain text.
        /// </summary>
        public static string LICENCIA_FINGERPRINT
        {
            get
            {
                return XmlConfiguracion.SelectSingleNode("//LICENCIA_FINGERPRINT").InnerText;
            }
            set { XmlConfiguracion.SelectSingleNode("//LICENCIA_FINGERPRINT").InnerText = value.ToString(); }
        }
    }
}
