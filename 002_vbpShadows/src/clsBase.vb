Public Class clsBase
'****************************************
'***class clsBase implements
'***Overridable     p_mtdTest
'****************************************

Overridable Sub p_mtdTest(ByRef rlstRet As ListBox)
  ' Reached from a clsShadows object only through a clsBase-typed variable.
  rlstRet.Items.Add("clsBase/p_mtdTest")
End Sub

'-------------------
End Class
