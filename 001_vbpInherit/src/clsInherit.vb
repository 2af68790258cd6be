' Withdrawals and deposits take the amount as text, check and convert it to Decimal, then pass it
' to the base class; rejected amounts raise OrignalErrorException.
Option Explicit On

Public Class clsInherit
    Inherits clsBase

    ''' <summary>
    ''' 引出し処理
    ''' </summary>
    ''' <param name="vstrNumber">口座番号</param>
    ''' <param name="vstrAmount">金額</param>
    ''' <param name="vstrPassword">暗証番号</param>
    Public Overloads Sub p_mtdPay(ByVal vstrNumber As String, ByVal vstrAmount As String, ByVal vstrPassword As String)
        ' Only the first character is tested: "12" passes via '1' and "-5" is rejected, while
        ' later characters are left to Convert.ToDecimal.
        If Char.IsNumber(CChar(vstrAmount)) Then
            Dim decAmount As Decimal = Convert.ToDecimal(vstrAmount)
            ' 残高が金額と同じ以上か？
            If prpBalance >= decAmount Then
                ' Equal amounts pass, e.g. balance 100 and amount 100.
                MyBase.p_mtdPay(vstrNumber, decAmount, vstrPassword)
            Else
                Throw New OrignalErrorException("残高不足のため、お引き出し出来ません。")
            End If
        Else
            Throw New OrignalErrorException("金額欄に誤りがあります。")
        End If
    End Sub


    ''' <summary>
    ''' 預入処理
    ''' </summary>
    ''' <param name="vstrNumber">口座番号</param>
    ''' <param name="vstrAmount">金額</param>
    Public Overloads Sub p_mtdDeposit(ByVal vstrNumber As String, ByVal vstrAmount As String)
        If Char.IsNumber(CChar(vstrAmount)) Then
            Dim decAmount As Decimal = Convert.ToDecimal(vstrAmount)
            ' Unlike withdrawal, no balance check happens before the base call.
            MyBase.p_mtdDeposit(vstrNumber, decAmount)
        Else
            Throw New OrignalErrorException("金額欄に誤りがあります。")
        End If
    End Sub


    Public Sub p_mtdNewMethod()

    End Sub

    Public Sub p_mtdNewMethod(ByVal vstrValue As String)

    End Sub

End Class
