' Hosts a form whose button handler builds one object of the vbpInherit8 subclass and one of the
' local subclass, then touches their members so the debug output shows which declaration each call
' binds to.
Option Strict

Public Class frmInherit

    ''' <summary>
    ''' Entry point: runs the message loop on a new form until that form closes.
    ''' </summary>
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmInherit)
    End Sub

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub cmdExec_Click _
    (ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdExec.Click

        Dim cA As vbpInherit8.clsInherit = New vbpInherit8.clsInherit()
        Dim cB As clsInherit = New clsInherit()
        Dim strBase As String

        cA.p_mtdBaseOverrides()         '<< 出力：vbpInherit8/clsInherit/p_mtdBaseOverrides
        cA.p_mtdBase()                  '<< 出力：vbpInherit8/clsInherit/p_mtdBase
        strBase = cA.p_prpBase          '<< 出力：vbpInherit8/clsInherit/p_prpBase
        strBase = cA.p_strBase

        Debug.WriteLine("")

        ' Members resolve against the local clsInherit type, so its overriding and shadowing
        ' declarations are the ones called.
        cB.p_mtdBaseOverrides()         '<< 出力：vbpInherit9/clsInherit/p_mtdBaseOverrides
        cB.f_mtdBaseOverrides()         '<< 出力：vbpInherit9/clsInherit/f_mtdBaseOverrides
        cB.pf_mtdBaseOverrides()
        cB.p_mtdBase()                  '<< 出力：vbpInherit9/clsInherit/p_mtdBase
        cB.f_mtdBase()                  '<< 出力：vbpInherit9/clsInherit/f_mtdBase
        cB.pf_mtdBase()                 '<< 出力：vbpInherit9/clsInherit/pf_mtdBase
        strBase = cB.p_prpBase          '<< 出力：vbpInherit9/clsInherit/p_prpBase
        strBase = cB.f_prpBase          '<< 出力：vbpInherit9/clsInherit/f_prpBase
        strBase = cB.pf_prpBase         '<< 出力：vbpInherit9/clsInherit/pf_prpBase
        ' p_strBase is not redeclared in the local class, so it reads the inherited field, while
        ' f_strBase and pf_strBase read the fields the local class declares.
        strBase = cB.p_strBase
        strBase = cB.f_strBase
        strBase = cB.pf_strBase

    End Sub

End Class
