using System.Collections.Generic;
using System.Xml;

namespace DrabeTor
{
    // Lista de carpetas de datos en las que puede trabajar el programa. Se guarda en PATHS.XML, junto al programa
    // (Melrilia_Datos_TP.Module1.PATH_ARCHIVOS_DE_PROGRAMA). PATH_ACTUAL es la carpeta que contiene CONFIGURACION.XML.
    public class oConfiguracionPATHs
    {
        private const string plantilla = "<PATHS></PATHS>";

        public static List<string> PATHS = new List<string>();

        public static string PATH_ACTUAL;

        public static void Init()
        {
            string archivo = Melrilia_Datos_TP.Module1.PATH_ARCHIVOS_DE_PROGRAMA + @"\PATHS.XML";
            XmlDocument XmlPaths = new XmlDocument();
            XmlPaths.XmlResolver = null;
            if (System.IO.File.Exists(archivo))
            {
                XmlPaths.Load(archivo);
            }
            else
            {
                // La primera vez se trabaja en la carpeta del programa.
                XmlPaths.LoadXml(plantilla);
                XmlPaths.DocumentElement.AppendChild(XmlPaths.CreateElement("PATH")).InnerText = Melrilia_Datos_TP.Module1.PATH_ARCHIVOS_DE_PROGRAMA;
                XmlPaths.Save(archivo);
            }
            PATHS = new List<string>();
            foreach (XmlNode nodo in XmlPaths.DocumentElement.SelectNodes("PATH"))
            {
                PATHS.Add(nodo.InnerText);
            }
        }
    }
}
