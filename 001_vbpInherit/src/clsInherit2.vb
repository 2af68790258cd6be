' An overdraft account that lets withdrawals take the balance below zero, down to minus a fixed
' limit. All other checks, and the deposit and balance members exposed through IBase, are taken
' from clsBase.
Option Explicit On 
Option Strict On

' //------------------------------------------------
' //　クラス定義
' //------------------------------------------------
Public Class clsInherit2
    Inherits clsBase
    Implements IBase, System.IDisposable

#Region "定数定義"

    ''' <summary>
    ''' The lowest balance a withdrawal may leave is minus this value.
    ''' </summary>
    Private Const m_decLimit As Decimal = 300000                            ' //限度額

#End Region

#Region "各種メソッド"

    ' //お引き出し
    Public Overrides Sub p_mtdPay(ByVal vstrNumber As String, _
                                  ByVal vdecAmount As Decimal, _
                                  ByVal vstrPassword As String)


        ' //残高不足をチェック
        If MyBase.prpBalance + m_decLimit >= vdecAmount Then
            ' //親クラスのp_mtdPay()を呼び出し
            MyBase.p_mtdPay(vstrNumber, vdecAmount, vstrPassword)
        Else
            ' With a balance of 50000, up to 350000 may be withdrawn; paying 350000 leaves
            ' -300000, while paying 400000 fails here.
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

#Region "コンストラクタ,デストラクタ"

    ' //コンストラクタ
    Public Sub New()

        ' //親クラスの呼び出し
        MyBase.New()

    End Sub

    ' //デストラクタ
    Public Overridable Sub Dispose() Implements System.IDisposable.Dispose

    End Sub

#End Region

End Class
