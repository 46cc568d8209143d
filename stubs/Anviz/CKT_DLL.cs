// Stand-in for the ANVIZ SDK glue TP calls: the CKT_DLL module (P/Invoke over the vendor's tc400.dll) and
// Module2.PCopyMemory (RtlMoveMemory). No device and no Windows DLL: each clock's attendance log is a text file
// <address>.txt in the clocks folder (env TP_RELOJES_DIR, else appSettings RELOJES_CARPETA, else RELOJES beside the
// program), one punch a line:  person id <TAB> yyyy-MM-dd HH:mm:ss <TAB> status (128 = entrada, 129 = salida)
// The "pointers" handed out are addresses in this stand-in's own table of downloaded records.
using System;
using System.Collections.Generic;
using System.Configuration;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;

public static class CKT_DLL
{
    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct CLOCKINGRECORD
    {
        public int PersonID;
        public int Stat;
        [MarshalAs(UnmanagedType.ByValArray, SizeConst = 20)] public byte[] Time;
    }

    public static int CLOCKINGRECORDSIZE;

    static readonly Dictionary<int, string> registrados = new Dictionary<int, string>();
    static readonly Dictionary<int, CLOCKINGRECORD[]> descargas = new Dictionary<int, CLOCKINGRECORD[]>();
    internal static readonly Dictionary<int, CLOCKINGRECORD[]> memoria = new Dictionary<int, CLOCKINGRECORD[]>();
    static int siguiente = 0x10000;

    static string Carpeta()
    {
        string c = Environment.GetEnvironmentVariable("TP_RELOJES_DIR");
        if (string.IsNullOrEmpty(c)) c = ConfigurationManager.AppSettings["RELOJES_CARPETA"];
        return string.IsNullOrEmpty(c) ? Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RELOJES") : c;
    }

    static int Reservar(Dictionary<int, CLOCKINGRECORD[]> tabla, CLOCKINGRECORD[] r)
    {
        int h = siguiente;
        siguiente += (r.Length + 1) * Math.Max(CLOCKINGRECORDSIZE, 1);
        tabla[h] = r;
        return h;
    }

    // 1 = clock reachable
    public static int CKT_RegisterNet(int Sno, string Addr)
    {
        string f = Path.Combine(Carpeta(), Addr + ".txt");
        if (!File.Exists(f)) return 0;
        registrados[Sno] = f;
        return 1;
    }

    // Starts a download; 0 = nothing to download
    public static int CKT_GetClockingRecordEx(int Sno, ref int ppLongRun)
    {
        string f;
        if (!registrados.TryGetValue(Sno, out f)) return 0;
        var l = new List<CLOCKINGRECORD>();
        foreach (string linea in File.ReadAllLines(f))
        {
            if (linea.Trim() == "") continue;
            string[] c = linea.Split('\t');
            l.Add(new CLOCKINGRECORD { PersonID = int.Parse(c[0].Trim()), Stat = int.Parse(c[2].Trim()), Time = Encoding.Default.GetBytes(c[1].Trim()) });
        }
        if (l.Count == 0) return 0;
        ppLongRun = Reservar(descargas, l.ToArray());
        return 1;
    }

    // Hands over the records in one block: 1 = last block, 0 = failure
    public static int CKT_GetClockingRecordProgress(int pLongRun, ref int pRecCount, ref int pRetCount, ref int ppPersons)
    {
        CLOCKINGRECORD[] r;
        if (!descargas.TryGetValue(pLongRun, out r)) return 0;
        descargas.Remove(pLongRun);
        pRecCount = r.Length;
        pRetCount = r.Length;
        ppPersons = Reservar(memoria, r);
        return 1;
    }

    public static void CKT_FreeMemory(int memory)
    {
        memoria.Remove(memory);
    }
}

public static class Module2
{
    public static void PCopyMemory(ref CKT_DLL.CLOCKINGRECORD Destination, int Source, int Length)
    {
        foreach (var b in CKT_DLL.memoria)
            if (Source >= b.Key && Source < b.Key + b.Value.Length * Length)
            {
                Destination = b.Value[(Source - b.Key) / Length];
                return;
            }
        throw new AccessViolationException();
    }
}
