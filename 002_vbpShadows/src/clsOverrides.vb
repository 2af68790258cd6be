''' <summary>
''' Replaces the base p_mtdTest by virtual dispatch, so calls from within clsBase's p_mtdTest2 also
''' reach this version.
''' </summary>
Public Class clsOverrides
   Inherits clsBase
'****************************************
'***class clsOverrides implements
'***===Overrides
'***Overrides     p_mtdTest
'****************************************
Overrides Sub p_mtdTest(ByRef rlstRet As ListBox)
  rlstRet.Items.Add("clsInherit/p_mtdTest")
End Sub

'-------------------
End Class
