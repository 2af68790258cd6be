/*
 * Checks that p_mtdExec on each library's clsObject writes the expected trace lines, in order.
 * Traced captures Trace output during one call, and Expected builds the sequence to compare
 * against.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using Xunit;

// Parts 003 and 005: the trace lines that clsObject.p_mtdExec's calls write.
public class LibraryTests
{
    /// <summary>
    /// Order matters, because Assert.Equal compares the arrays element by element.
    /// </summary>
    static readonly string[] Members =
    {
        "p_mtdBaseOverrides", "f_mtdBaseOverrides", "pf_mtdBaseOverrides",
        "p_mtdBase", "f_mtdBase", "pf_mtdBase", "p_prpBase", "f_prpBase", "pf_prpBase",
    };

    // Each member's clsInherit body runs first, then clsBase's through its base call.
    static string[] Expected(string prefix) =>
        Members.SelectMany(m => new[] { prefix + "clsInherit/" + m, prefix + "clsBase/" + m }).ToArray();

    static string[] Traced(Action exec)
    {
        var output = new StringWriter();
        var listener = new TextWriterTraceListener(output);
        Trace.Listeners.Add(listener);
        // The finally block removes the listener even if exec throws, so it cannot capture output
        // from later tests.
        try { exec(); }
        finally { Trace.Listeners.Remove(listener); }
        // RemoveEmptyEntries drops the empty piece after the final newline, so "a\nb\n" yields two
        // lines.
        return output.ToString().Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries);
    }

    [Fact]
    public void Inherit8ExecTracesDerivedThenBase() =>
        Assert.Equal(Expected("vbpInherit8/"), Traced(new vbpInherit8.clsObject().p_mtdExec));

    /// <summary>
    /// An empty prefix means this library's trace lines carry no project name.
    /// </summary>
    [Fact]
    public void InhertAExecTracesDerivedThenBase() =>
        Assert.Equal(Expected(""), Traced(new vbpInhertA.clsObject().p_mtdExec));
}
