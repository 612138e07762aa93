// Stand-in for JRO (Microsoft Jet and Replication Objects, the COM library "JRO.JetEngine"), which can't be had:
// the Jet engine is a Windows host that can't run here. CompactDatabase compacts nothing; it reports that
// compacting is not available by throwing NotSupportedException, which the callers
// (priveVio/sdsHandler/AccessDatabaseCompacter.vb, dlgSystem.vb) catch and report.
using System;
using System.Runtime.InteropServices;

namespace JRO
{
    [ProgId("JRO.JetEngine")]
    public class JetEngine
    {
        public const string NotAvailableMessage =
            "Das Komprimieren einer Access-Datenbank ist nicht verfügbar: die Jet-Engine (JRO) läuft auf diesem System nicht.";

        /// <summary>Would compact the Jet database of the source connection into the target: not available here.</summary>
        public void CompactDatabase(string sourceConnection, string destConnection)
        {
            throw new NotSupportedException(NotAvailableMessage);
        }
    }
}
