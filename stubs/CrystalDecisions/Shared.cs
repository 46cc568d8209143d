// Sustituto de CrystalDecisions.Shared (SAP Crystal Reports para .NET): la conexión de un informe
// (IConnectionInfo y la colección DataSourceConnections), IParameterField, y los tipos ExportOptions y
// RequestContext que el código generado de los informes nombra.
using System.Collections.Generic;

namespace CrystalDecisions.Shared
{
    /// <summary>Datos de conexión de un origen del informe. Aquí solo se guardan: los datos llegan con SetDataSource.</summary>
    public interface IConnectionInfo
    {
        void SetConnection(string server, string database, bool useIntegratedSecurity);
        void SetLogon(string user, string password);
    }

    public class ConnectionInfo : IConnectionInfo
    {
        public string ServerName { get; private set; }
        public string DatabaseName { get; private set; }
        public bool IntegratedSecurity { get; private set; }
        public string UserID { get; private set; }
        public string Password { get; private set; }

        public void SetConnection(string server, string database, bool useIntegratedSecurity)
        {
            ServerName = server;
            DatabaseName = database;
            IntegratedSecurity = useIntegratedSecurity;
        }

        public void SetLogon(string user, string password)
        {
            UserID = user;
            Password = password;
        }
    }

    /// <summary>Conexiones del informe; cada informe tiene una.</summary>
    public class DataSourceConnections
    {
        private readonly List<IConnectionInfo> conexiones = new List<IConnectionInfo> { new ConnectionInfo() };

        public IConnectionInfo this[int index] => conexiones[index];
    }

    /// <summary>Un parámetro del informe: nombre y valor actual.</summary>
    public interface IParameterField
    {
        string Name { get; }
        object CurrentValue { get; }
    }

    /// <summary>Solo se nombra (ToolboxBitmap de las clases Cached…).</summary>
    public class ExportOptions
    {
    }

    /// <summary>Solo se nombra (ICachedReport.GetCustomizedCacheKey).</summary>
    public class RequestContext
    {
    }
}
