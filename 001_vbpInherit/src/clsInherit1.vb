' Adds to the base account a rule that a withdrawal may not exceed the current balance. It also
' exposes the deposit and the balance through IBase by forwarding both to clsBase.
Option Explicit On 
Option Strict On

' //------------------------------------------------
' //　クラス定義
' //------------------------------------------------
Public Class clsInherit1
    Inherits clsBase
    Implements IBase, System.IDisposable

#Region "各種メソッド"

    ' //お引き出し
    Public Overrides Sub p_mtdPay(ByVal vstrNumber As String, _
                                  ByVal vdecAmount As Decimal, _
                                  ByVal vstrPassword As String)

        ' //残高不足をチェック
        If MyBase.prpBalance >= vdecAmount Then
            ' //親クラスのp_mtdPay()を呼び出し
            MyBase.p_mtdPay(vstrNumber, vdecAmount, vstrPassword)
        Else
            ' With a balance of 1000, paying 1500 fails here before the number or PIN is checked,
            ' so the funds error takes precedence.
            Throw New OrignalErrorException("残高不足のため、お引き出し出来ません。")
        End If

    End Sub

    ' //お預け入れ
    Public Overrides Sub p_mtdDeposit(ByVal vstrNumber As String, _
                                      ByVal vdecAmount As Decimal) Implements IBase.p_mtdDeposit

        ' Forwarding keeps a single deposit implementation behind both the clsBase call and the
        ' IBase call.
        MyBase.p_mtdDeposit(vstrNumber, vdecAmount)

    End Sub

    ' //残高
    Public Shadows ReadOnly Property prpBalance() As Decimal Implements IBase.prpBalance
        Get
            ' Shadows is needed because the base property is not overridable; the value returned
            ' is the same.
            Return MyBase.prpBalance
        End Get
    End Property

#End Region

#Region "コンストラクタ, デストラクタ"

    ' //コンストラクタ
    Public Sub New()

        MyBase.New()

    End Sub

    ' //デストラクタ
    Public Overridable Sub Dispose() Implements System.IDisposable.Dispose


    End Sub

#End Region

End Class
