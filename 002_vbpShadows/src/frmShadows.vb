''' <summary>
''' Starts the application and, on each button click, clears the list box and logs a label before
''' each call to p_mtdTest and p_mtdTest2 on a clsOverrides and a clsShadows object. Direct calls
''' run each subclass's own method. Through p_mtdTest2, the override still runs, but the shadowed
''' object falls back to clsBase's p_mtdTest.
''' </summary>
Public Class frmShadows

	<STAThread()> _
	Public Shared Sub Main()
	  Application.Run(New frmShadows)
	End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub cmdExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
  Handles cmdExec.Click
        Dim objOverrides As New clsOverrides
        Dim objShadows As New clsShadows

        lstResult.Items.Clear()

        lstResult.Items.Add("Dim objOverrides As New clsOverrides")
        lstResult.Items.Add("Dim objShadows As New clsShadows")
        lstResult.Items.Add("-------")

        lstResult.Items.Add("---->objOverrides.p_mtdTest")
        objOverrides.p_mtdTest(lstResult)

        lstResult.Items.Add("---->objShadows.p_mtdTest")
        objShadows.p_mtdTest(lstResult)

        lstResult.Items.Add("---->objOverrides.p_mtdTest2")
        objOverrides.p_mtdTest2(lstResult)

        lstResult.Items.Add("---->objShadows.p_mtdTest2")
        objShadows.p_mtdTest2(lstResult)

        lstResult.Items.Add("-------")
    End Sub

End Class
