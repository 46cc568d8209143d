/*
 * Keeps the monitor's list of clock numbers in an XML document held in a static field, loaded from
 * or created in the folder that oConfiguracionPATHs.PATH_ACTUAL names. Init must run first, after
 * that path is set. LISTA_RELOJES then reads and replaces RELOJ elements in memory only, and
 * nothing reaches the file until Grabar is called.
 */
using System;
using System.Collections.Generic;
using System.Xml;

namespace DrabeTor
{
    // Configuración local del monitor: la lista de relojes que consulta. Se guarda en CONFIGURACION_TP_M.XML, junto a
    // CONFIGURACION.XML (oConfiguracionPATHs.PATH_ACTUAL).
    public class oConfiguracionLocalTP_M
    {
        private static XmlDocument XmlConfiguracion;

        private const string plantilla = "<CONFIGURACION><LISTA_RELOJES></LISTA_RELOJES></CONFIGURACION>";

        public static void Init()
        {
            XmlConfiguracion = new XmlDocument();
            // No external DTDs or entities are fetched while the file loads.
            XmlConfiguracion.XmlResolver = null;
            if (System.IO.File.Exists(oConfiguracionPATHs.PATH_ACTUAL + @"\CONFIGURACION_TP_M.XML"))
            {
                XmlConfiguracion.Load(oConfiguracionPATHs.PATH_ACTUAL + @"\CONFIGURACION_TP_M.XML");
            }
            else
            {
                XmlConfiguracion.LoadXml(plantilla);
                Grabar();
            }
        }

        public static void Grabar()
        {
            XmlConfiguracion.Save(oConfiguracionPATHs.PATH_ACTUAL + @"\CONFIGURACION_TP_M.XML");
        }

        public static List<short> LISTA_RELOJES
        {
            get
            {
                List<short> lista = new List<short>();
                foreach (XmlNode nodo in XmlConfiguracion.SelectNodes("//LISTA_RELOJES/RELOJ"))
                {
                    // A RELOJ whose text is not a whole number within the short range makes the
                    // getter throw. With no RELOJ elements the getter returns an empty list.
                    lista.Add(Convert.ToInt16(nodo.InnerText));
                }
                return lista;
            }
            set
            {
                XmlNode nodoLista = XmlConfiguracion.SelectSingleNode("//LISTA_RELOJES");
                nodoLista.RemoveAll();
                foreach (short reloj in value)
                {
                    nodoLista.AppendChild(XmlConfiguracion.CreateElement("RELOJ")).InnerText = reloj.ToString();
                }
            }
        }
    }
}
