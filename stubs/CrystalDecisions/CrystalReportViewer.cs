// Sustituto de CrystalDecisions.Windows.Forms.CrystalReportViewer (SAP Crystal Reports para .NET): en lugar de
// dibujar el informe muestra, en pestañas, los valores de sus parámetros y una grilla por cada tabla del informe y de
// sus subinformes.
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.ReportSource;
using CrystalDecisions.Shared;

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        private readonly TabControl pestanas = new TabControl { Dock = DockStyle.Fill };
        private object reportSource;

        public CrystalReportViewer()
        {
            Controls.Add(pestanas);
        }

        /// <summary>Un ReportDocument, o un ICachedReport del que se crea el informe.</summary>
        public object ReportSource
        {
            get { return reportSource; }
            set
            {
                // The real viewer also takes a file path string and loads that .rpt. Here a string
                // is stored but leaves the viewer empty, because Mostrar shows only a
                // ReportDocument.
                reportSource = value is ICachedReport cached ? cached.CreateReport() : value;
                Mostrar();
            }
        }

        public override void Refresh()
        {
            Mostrar();
            base.Refresh();
        }

        private void Mostrar()
        {
            pestanas.TabPages.Clear();
            ReportDocument informe = reportSource as ReportDocument;
            if (informe == null)
                return;

            ListView parametros = new ListView { Name = "PARAMETROS", Dock = DockStyle.Fill, View = View.Details, FullRowSelect = true };
            parametros.Columns.Add("Parámetro", 220);
            parametros.Columns.Add("Valor", 400);
            foreach (IParameterField p in informe.DataDefinition.ParameterFields)
                parametros.Items.Add(new ListViewItem(new[] { p.Name, p.CurrentValue == null ? "" : p.CurrentValue.ToString() }) { Name = p.Name });
            Agregar("Parámetros", parametros);

            AgregarTablas(informe, "");
            foreach (ReportDocument sub in informe.Subreports)
                AgregarTablas(sub, sub.Name + " - ");
        }

        private void AgregarTablas(ReportDocument informe, string prefijo)
        {
            foreach (Table t in informe.Database.Tables)
            {
                DataGridView grilla = new DataGridView
                {
                    Name = t.Name,
                    Dock = DockStyle.Fill,
                    ReadOnly = true,
                    AllowUserToAddRows = false,
                    AllowUserToDeleteRows = false,
                    DataSource = t.DataSource
                };
                Agregar(prefijo + t.Name, grilla);
            }
        }

        private void Agregar(string titulo, Control control)
        {
            TabPage pagina = new TabPage(titulo);
            pagina.Controls.Add(control);
            pestanas.TabPages.Add(pagina);
        }
    }
}
