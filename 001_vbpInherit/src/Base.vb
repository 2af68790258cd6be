' Models a bank account that cannot be instantiated directly: opening an account stores its
' number, holder name and PIN, after which deposits and withdrawals change the balance. Each
' operation first rejects a negative amount and then compares the given number, and for
' withdrawals the PIN, against the stored values. Any rejection is thrown as
' OrignalErrorException. No limit on the balance is enforced here, so derived classes override the
' withdrawal to add a funds check before calling down. The PIN has no property and is only read by
' the withdrawal check.
Option Explicit On 
Option Strict On

' //------------------------------------------------
' //　クラス定義
' //------------------------------------------------
Public MustInherit Class clsBase

#Region "メンバ変数"

    Private m_strNumber As String                                           ' //口座番号
    Private m_strName As String                                             ' //口座氏名
    ''' <summary>
    ''' Starts at zero and changes only through p_mtdDeposit and p_mtdPay, with no lower bound at
    ''' this level.
    ''' </summary>
    Private m_decBalance As Decimal                                         ' //残高
    Private m_strPassword As String                                         ' //暗証番号

#End Region

#Region "コンストラクタ"

    ' //コンストラクタ
    Public Sub New()

    End Sub

#End Region

#Region "各種メソッド"

    ' //口座開設
    Public Overridable Sub p_mtdOpenAccount(ByVal vstrNumber As String, _
                                    ByVal vstrName As String, _
                                    ByVal vstrPassword As String)

        ' Opening again overwrites number, name and PIN but keeps the existing balance.
        m_strNumber = vstrNumber
        m_strName = vstrName
        m_strPassword = vstrPassword
        
    End Sub

    ' //お預け入れ
    Public Overridable Sub p_mtdDeposit(ByVal vstrNumber As String, _
                                ByVal vdecAmount As Decimal)

        ' Only the number and a negative amount are checked on a deposit; no PIN is asked for.
        If vdecAmount < 0 Then
            Throw New OrignalErrorException("金額欄に誤りがあります。")
        End If
        ' A mismatched number rejects the deposit without touching the balance.
        If vstrNumber = m_strNumber Then
            m_decBalance += vdecAmount
        Else
            Throw New OrignalErrorException("口座番号に誤りがあります。")
        End If

    End Sub

    ' //お引き出し
    Public Overridable Sub p_mtdPay(ByVal vstrNumber As String, _
                              ByVal vdecAmount As Decimal, _
                              ByVal vstrPassword As String)

        ' A negative amount would add to the balance.
        If vdecAmount < 0 Then
            Throw New OrignalErrorException("金額欄に誤りがあります。")
        End If
        ' The number is checked before the PIN, so when both are wrong only the number error is
        ' reported.
        If vstrNumber = m_strNumber Then
            If vstrPassword = m_strPassword Then
                ' Nothing here stops the balance going negative; the overrides decide how far it
                ' may fall.
                m_decBalance -= vdecAmount
            Else
                Throw New OrignalErrorException("暗証番号に誤りがあります。")
            End If
        Else
            Throw New OrignalErrorException("口座番号に誤りがあります。")
        End If

    End Sub

#End Region

#Region "プロパティ. 残高"

    Public ReadOnly Property prpBalance() As Decimal
        Get
            Return m_decBalance
        End Get
    End Property

#End Region

#Region "プロパティ. 口座番号"

    Public ReadOnly Property prpNumber() As String
        Get
            Return m_strNumber
        End Get
    End Property

#End Region

#Region "プロバティ. 口座氏名"

    Public ReadOnly Property prpName() As String
        Get
            Return m_strName
        End Get
    End Property

#End Region

End Class

''' <summary>
''' Carries the user-facing message for each rejected operation; the form shows Message directly in
''' its history list.
''' </summary>
Public Class OrignalErrorException
    Inherits System.Exception

    Public Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub
End Class
