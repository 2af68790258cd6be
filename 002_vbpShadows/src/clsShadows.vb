Public Class clsShadows
Inherits clsBase
'****************************************
'***class clsShadows implements
'***===Shadows
'***Shadows    p_mtdTest
'****************************************

Shadows Sub p_mtdTest(ByRef rlstRet As ListBox)
  ' Hides clsBase's version only for calls through clsShadows-typed variables.
  rlstRet.Items.Add("clsShadows/p_mtdTest")
End Sub

'-------------------
End Class
