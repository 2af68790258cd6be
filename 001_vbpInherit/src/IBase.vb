Option Explicit On 
Option Strict On

' //------------------------------------------------
' //　インターフェース定義
' //------------------------------------------------
Public Interface IBase

    ' //お預け入れ
    Sub p_mtdDeposit(ByVal vstrNumber As String, _
                     ByVal vdecAmount As Decimal)

    ' //残高
    ReadOnly Property prpBalance() As Decimal

End Interface
