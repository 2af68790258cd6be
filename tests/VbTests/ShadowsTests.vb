' Part 002: what each window's 実行 lists for an overriding and a shadowing object.
Public Class ShadowsTests

    ''' <summary>
    ''' The call to p_mtdTest made from clsBase's p_mtdTest2 reaches clsInherit for the overriding
    ''' object. For the shadowing object it reaches clsBase's own version.
    ''' </summary>
    <Fact>
    Public Sub ShadowsExecShowsWhichP_mtdTestABaseCallReaches()
        Using frm = Shown(Of vbpShadows.frmShadows)()
            Click(frm, "cmdExec")
            Assert.Equal({"Dim objOverrides As New clsOverrides", "Dim objShadows As New clsShadows", "-------",
                          "---->objOverrides.p_mtdTest", "clsInherit/p_mtdTest",
                          "---->objShadows.p_mtdTest", "clsShadows/p_mtdTest",
                          "---->objOverrides.p_mtdTest2", "clsBase/p_mtdTest2", "clsInherit/p_mtdTest",
                          "---->objShadows.p_mtdTest2", "clsBase/p_mtdTest2", "clsBase/p_mtdTest",
                          "-------"}, Lines(frm, "lstResult"))
        End Using
    End Sub

    <Fact>
    Public Sub Shadow2ExecShowsDirectAndBaseTypedCalls()
        Using frm = Shown(Of vbpShadows.frmShadow2)()
            ' The expected list holds one block, so the second click leaves nothing of the first
            ' in lstResult.
            Click(frm, "cmdExec")
            Click(frm, "cmdExec")
            ' Through a base-typed variable, the overriding object still reaches
            ' clsInherit/p_mtdTest. The shadowing object falls back to clsBase/p_mtdTest.
            Assert.Equal({"Dim objOverrides As New clsOverrides", "Dim objShadows As New clsShadows", "-------",
                          "---->objOverrides.p_mtdTest", "clsInherit/p_mtdTest",
                          "---->objShadows.p_mtdTest", "clsShadows/p_mtdTest",
                          "---->objBase = objOverrides", "clsInherit/p_mtdTest",
                          "---->objBase = objShadows", "clsBase/p_mtdTest",
                          "-------"}, Lines(frm, "lstResult"))
        End Using
    End Sub

End Class
