' Part 004: the trace lines that 実行 writes for vbpInherit8's clsInherit and for this part's own.
Public Class Inherit9Tests

    ''' <summary>
    ''' Trace.Listeners is shared by the whole process, so this test relies on the assembly-wide
    ''' setting that turns off parallel tests to keep other tests' trace lines out of its output.
    ''' </summary>
    <Fact>
    Public Sub ExecTracesBothObjectsInTheCommentedOrder()
        Dim output As New IO.StringWriter()
        ' Collects every Trace write into the StringWriter, so the whole trace can be compared
        ' once the form is closed.
        Dim listener As New TextWriterTraceListener(output)
        Trace.Listeners.Add(listener)
        Try
            ' The Using block closes the form before the Finally removes the listener.
            Using frm = Shown(Of vbpInherit9.frmInherit)()
                Click(frm, "cmdExec")
            End Using
        Finally
            ' Removing the listener in Finally keeps a failed click from leaving it attached for
            ' later tests.
            Trace.Listeners.Remove(listener)
        End Try
        ' Split with StringSplitOptions.None keeps empty entries. The middle "" is the blank line
        ' between the two objects' traces, and the last "" is what follows the final line break.
        ' The list also fixes the order of calls for each member, including that
        ' pf_mtdBaseOverrides traces only the base line.
        Assert.Equal({"vbpInherit8/clsInherit/p_mtdBaseOverrides", "vbpInherit8/clsBase/p_mtdBaseOverrides",
                      "vbpInherit8/clsInherit/p_mtdBase", "vbpInherit8/clsBase/p_mtdBase",
                      "vbpInherit8/clsInherit/p_prpBase", "vbpInherit8/clsBase/p_prpBase",
                      "",
                      "vbpInherit9/clsInherit/p_mtdBaseOverrides", "vbpInherit8/clsBase/p_mtdBaseOverrides",
                      "vbpInherit9/clsInherit/f_mtdBaseOverrides",
                      "vbpInherit8/clsBase/pf_mtdBaseOverrides",
                      "vbpInherit9/clsInherit/p_mtdBase", "vbpInherit8/clsBase/p_mtdBase",
                      "vbpInherit9/clsInherit/f_mtdBase",
                      "vbpInherit9/clsInherit/pf_mtdBase", "vbpInherit8/clsBase/pf_mtdBase",
                      "vbpInherit9/clsInherit/p_prpBase", "vbpInherit8/clsBase/p_prpBase",
                      "vbpInherit9/clsInherit/f_prpBase",
                      "vbpInherit9/clsInherit/pf_prpBase", "vbpInherit8/clsBase/pf_prpBase",
                      ""}, output.ToString().Split({Environment.NewLine}, StringSplitOptions.None))
    End Sub

End Class
