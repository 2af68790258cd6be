' Runs a form whose button writes a labelled trace into a list box, calling p_mtdTest on two
' objects, first through their own types and then through a clsBase variable, so the results can
' be compared.
Imports System
Imports System.Windows.Forms

Public Class frmShadow2
    Inherits System.Windows.Forms.Form

    <STAThread()> Shared Sub Main()
        Application.Run(New frmShadow2())
    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化は InitializeComponent() 呼び出しの後で行ってください
    End Sub

    Private Sub cmdExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExec.Click
        Dim objOverrides As New clsOverrides
        Dim objShadows As New clsShadows
        Dim objBase As clsBase

        ' Clearing first keeps each click's trace separate from earlier runs.
        lstResult.Items.Clear()

        lstResult.Items.Add("Dim objOverrides As New clsOverrides")
        lstResult.Items.Add("Dim objShadows As New clsShadows")
        lstResult.Items.Add("-------")

        lstResult.Items.Add("---->objOverrides.p_mtdTest")
        objOverrides.p_mtdTest(lstResult)
        lstResult.Items.Add("---->objShadows.p_mtdTest")
        objShadows.p_mtdTest(lstResult)

        lstResult.Items.Add("---->objBase = objOverrides")
        objBase = objOverrides
        objBase.p_mtdTest(lstResult)
        lstResult.Items.Add("---->objBase = objShadows")
        objBase = objShadows
        objBase.p_mtdTest(lstResult)

        lstResult.Items.Add("-------")

    End Sub
End Class
