// Stand-in for the ZKTeco standalone SDK class zkemkeeper.CZKEM (COM zkemkeeper.dll), only the members TP calls.
// No device and no Windows DLL: each clock's attendance log is a text file <address>.txt in the clocks folder
// (env TP_RELOJES_DIR, else appSettings RELOJES_CARPETA, else RELOJES beside the program), one punch a line:
//   enroll number <TAB> yyyy-MM-dd HH:mm:ss <TAB> in/out mode (0 = entrada, 1 = salida)
// An address without a file is an unreachable clock.
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Globalization;
using System.IO;

namespace zkemkeeper
{
    public class CZKEM
    {
        const int NoConectado = -1;   // SDK: not connected / must reconnect
        string archivo;
        int ultimoError;
        Queue<string[]> leidos = new Queue<string[]>();

        public static string Carpeta()
        {
            string c = Environment.GetEnvironmentVariable("TP_RELOJES_DIR");
            if (string.IsNullOrEmpty(c)) c = ConfigurationManager.AppSettings["RELOJES_CARPETA"];
            return string.IsNullOrEmpty(c) ? Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RELOJES") : c;
        }

        bool Conectado()
        {
            if (archivo == null) ultimoError = NoConectado;
            return archivo != null;
        }

        List<string> Registros()
        {
            var l = new List<string>();
            foreach (string r in File.ReadAllLines(archivo)) if (r.Trim() != "") l.Add(r);
            return l;
        }

        public bool Connect_Net(string IPAdd, int Portl)
        {
            string f = Path.Combine(Carpeta(), IPAdd + ".txt");
            archivo = File.Exists(f) ? f : null;
            return Conectado();
        }

        public void Disconnect() { archivo = null; }

        public bool GetLastError(ref int dwErrorCode) { dwErrorCode = ultimoError; return true; }

        public bool EnableDevice(int dwMachineNumber, bool bFlag) { return Conectado(); }

        public bool RegEvent(int dwMachineNumber, int EventMask) { return Conectado(); }

        public bool RefreshData(int dwMachineNumber) { return Conectado(); }

        public bool ReadGeneralLogData(int dwMachineNumber)
        {
            if (!Conectado()) return false;
            leidos.Clear();
            foreach (string r in Registros()) leidos.Enqueue(r.Split('\t'));
            ultimoError = 0;   // SDK: no data
            return leidos.Count > 0;
        }

        public bool SSR_GetGeneralLogData(int dwMachineNumber, ref string dwEnrollNumber, ref int dwVerifyMode, ref int dwInOutMode,
            ref int dwYear, ref int dwMonth, ref int dwDay, ref int dwHour, ref int dwMinute, ref int dwSecond, ref int dwWorkCode)
        {
            if (leidos.Count == 0) return false;
            string[] r = leidos.Dequeue();
            DateTime f = DateTime.ParseExact(r[1].Trim(), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture);
            dwEnrollNumber = r[0].Trim();
            dwVerifyMode = 1;
            dwInOutMode = int.Parse(r[2].Trim());
            dwYear = f.Year; dwMonth = f.Month; dwDay = f.Day;
            dwHour = f.Hour; dwMinute = f.Minute; dwSecond = f.Second;
            dwWorkCode = 0;
            return true;
        }

        public bool ClearGLog(int dwMachineNumber)
        {
            if (!Conectado()) return false;
            File.WriteAllText(archivo, "");
            return true;
        }

        // dwStatus 6 = attendance records on the device
        public bool GetDeviceStatus(int dwMachineNumber, int dwStatus, ref int dwValue)
        {
            if (!Conectado()) return false;
            if (dwStatus != 6) { ultimoError = 4; return false; }   // SDK: wrong parameter
            dwValue = Registros().Count;
            return true;
        }
    }
}
