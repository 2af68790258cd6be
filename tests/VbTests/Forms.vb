' Drives a shown form as a user does: through its controls, found by their names.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Forms

    Function Shown(Of T As {Form, New})() As T
        Dim frm As New T()
        frm.Show()
        Return frm
    End Function

    Sub Click(ByVal frm As Form, ByVal name As String)
        CType(frm.Controls(name), Button).PerformClick()
    End Sub

    Function Lines(ByVal frm As Form, ByVal name As String) As String()
        Return CType(frm.Controls(name), ListBox).Items.Cast(Of String)().ToArray()
    End Function

End Module
