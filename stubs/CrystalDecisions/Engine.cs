// Sustituto de CrystalDecisions.CrystalReports.Engine (SAP Crystal Reports para .NET): ReportDocument y ReportClass
// (base de los informes generados) con sus tablas, subinformes, parámetros, secciones y conexiones.
// No hay archivos .rpt: un informe conoce sus tablas, subinformes y parámetros por lo que el código le asigna
// (Database.Tables(nombre).SetDataSource, Subreports(nombre), SetParameterValue), en ese orden.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : Component
    {
        public ReportDocument()
        {
            Name = GetType().Name;
        }

        internal string Name { get; set; }

        public DataSourceConnections DataSourceConnections { get; } = new DataSourceConnections();

        public Database Database { get; } = new Database();

        public Subreports Subreports { get; } = new Subreports();

        public ReportDefinition ReportDefinition { get; } = new ReportDefinition();

        public DataDefinition DataDefinition { get; } = new DataDefinition();

        public void SetParameterValue(string name, object val)
        {
            DataDefinition.ParameterFields.Asignar(name, val);
        }

        /// <summary>Comprueba que cada tabla del informe y de sus subinformes tenga datos.</summary>
        public void VerifyDatabase()
        {
            // The real method checks the tables against their database. Here no connection is
            // made, and the only failure is a table whose SetDataSource never ran or was given
            // null.
            foreach (Table t in Database.Tables)
                if (t.DataSource == null)
                    throw new InvalidOperationException("La tabla " + t.Name + " del informe " + Name + " no tiene datos.");
            foreach (ReportDocument sub in Subreports)
                sub.VerifyDatabase();
        }
    }

    /// <summary>Base de las clases que el diseñador genera para cada informe.</summary>
    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }
        public virtual bool NewGenerator { get; set; }
        public virtual string FullResourceName { get; set; }
    }

    public class Database
    {
        public Tables Tables { get; } = new Tables();
    }

    public class Tables : IEnumerable
    {
        private readonly List<Table> tablas = new List<Table>();

        public Table this[string name]
        {
            get
            {
                Table t = tablas.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
                if (t == null)
                {
                    t = new Table(name);
                    tablas.Add(t);
                }
                return t;
            }
        }

        public IEnumerator GetEnumerator() => tablas.GetEnumerator();
    }

    public class Table
    {
        internal Table(string name)
        {
            Name = name;
        }

        public string Name { get; }

        /// <summary>Lo último pasado a SetDataSource (DataTable, DataSet o lista).</summary>
        public object DataSource { get; private set; }

        public void SetDataSource(object val)
        {
            DataSource = val;
        }
    }

    public class Subreports : IEnumerable
    {
        private readonly List<ReportDocument> subinformes = new List<ReportDocument>();

        public ReportDocument this[string name]
        {
            get
            {
                ReportDocument r = subinformes.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
                if (r == null)
                {
                    r = new ReportDocument { Name = name };
                    subinformes.Add(r);
                }
                return r;
            }
        }

        public IEnumerator GetEnumerator() => subinformes.GetEnumerator();
    }

    public class ReportDefinition
    {
        public Sections Sections { get; } = new Sections();
    }

    /// <summary>Las cinco secciones de un informe nuevo: encabezado y pie de informe y de página, y detalle.</summary>
    public class Sections
    {
        private readonly Section[] secciones =
        {
            new Section("Section1"), new Section("Section2"), new Section("Section3"), new Section("Section4"), new Section("Section5")
        };

        public Section this[int index] => secciones[index];
    }

    public class Section
    {
        internal Section(string name)
        {
            Name = name;
        }

        public string Name { get; }
    }

    public class DataDefinition
    {
        public ParameterFieldDefinitions ParameterFields { get; } = new ParameterFieldDefinitions();
    }

    public class ParameterFieldDefinitions : IEnumerable
    {
        private readonly List<ParameterFieldDefinition> parametros = new List<ParameterFieldDefinition>();

        public ParameterFieldDefinition this[int index] => parametros[index];

        internal void Asignar(string name, object val)
        {
            ParameterFieldDefinition p = parametros.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
            if (p == null)
            {
                p = new ParameterFieldDefinition(name);
                parametros.Add(p);
            }
            p.CurrentValue = val;
        }

        public IEnumerator GetEnumerator() => parametros.GetEnumerator();
    }

    public class ParameterFieldDefinition : IParameterField
    {
        internal ParameterFieldDefinition(string name)
        {
            Name = name;
        }

        public string Name { get; }

        public object CurrentValue { get; internal set; }
    }
}
