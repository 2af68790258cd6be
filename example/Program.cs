using System;
using System.Diagnostics;

// Runs clsObject.p_mtdExec of both libraries and prints the trace lines their members write.
class Program
{
    static void Main()
    {
        Trace.Listeners.Add(new ConsoleTraceListener());
        Console.WriteLine("== vbpInherit8.clsObject.p_mtdExec");
        new vbpInherit8.clsObject().p_mtdExec();
        Console.WriteLine("== vbpInhertA.clsObject.p_mtdExec");
        new vbpInhertA.clsObject().p_mtdExec();
    }
}
