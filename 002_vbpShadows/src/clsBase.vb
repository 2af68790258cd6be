Public Class clsBase
'****************************************
'***class clsBase implements
'***Overridable     p_mtdTest
'***                p_mtdTest2
'****************************************

Overridable Sub p_mtdTest(ByRef rlstRet As ListBox)
  ' Reached from a clsShadows object only through a clsBase-typed variable.
  rlstRet.Items.Add("clsBase/p_mtdTest")
End Sub

Sub p_mtdTest2(ByRef rlstRet As ListBox)
  ' Called from inside clsBase, so it reaches an override but not a Shadows method.
  rlstRet.Items.Add("clsBase/p_mtdTest2")
  p_mtdTest(rlstRet)
End Sub

'-------------------
End Class
