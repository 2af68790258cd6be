' A Windows Forms front end that drives one account object. The account is created when the form
' loads, and the class chosen there decides the withdrawal rule. Each button passes the trimmed
' text boxes to the account. The button then adds a line to the history list, showing either the
' input on success or the exception message on failure, so errors never escape the handlers.
Option Explicit On 
Option Strict On

' //------------------------------------------------
' //　フォーム定義
' //------------------------------------------------
Public Class frmInherit

#Region "メンバ変数"

    ''' <summary>
    ''' Typed as the base class so either derived account fits, and p_mtdPay dispatches to the
    ''' chosen override.
    ''' </summary>
    Private m_objAccount As clsBase

#End Region

#Region "エントリポイント"

    ''' <summary>
    ''' Windows Forms requires the UI thread to run in a single-threaded apartment.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()

        ' Blocks until the form closes.
        System.Windows.Forms.Application.Run(New frmInherit())

    End Sub

#End Region

#Region "イベント処理"

    ' //フォームロード時
    Private Sub frmInherit_Load(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                           Handles MyBase.Load

        ' //継承サンプル1を使用
        m_objAccount = New clsInherit1()

    End Sub

    ' //口座開設
    Private Sub cmdOpen_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                        Handles cmdOpen.Click

        ' //実行
        Try
            ' Empty fields are accepted; nothing is validated before opening.
            m_objAccount.p_mtdOpenAccount(Me.txtNumber.Text.Trim, _
                                          Me.txtName.Text.Trim, _
                                          Me.txtPassword.Text.Trim)
            ' Only the button caption is logged for an open.
            Me.lstHist.Items.Add(Me.cmdOpen.Text)
        Catch Ex As Exception
            Me.lstHist.Items.Add(Me.cmdOpen.Text & vbTab & vbTab & Ex.Message)
        End Try

    End Sub

    ' //お預け入れ
    Private Sub cmdDeposit_Click(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                         Handles cmdDeposit.Click

        ' //実行
        Try
            ' Amount text that is not a valid number makes the conversion throw, so the account is
            ' never called and the message is logged below.
            m_objAccount.p_mtdDeposit(Me.txtNumber.Text.Trim, _
                                      CType(Me.txtAmount.Text.Trim, Decimal))
            Me.lstHist.Items.Add(Me.cmdDeposit.Text & vbTab & _
                                 Me.txtNumber.Text.Trim & vbTab & _
                                 Me.txtAmount.Text.Trim)
        Catch Ex As Exception
            Me.lstHist.Items.Add(Me.cmdDeposit.Text & vbTab & _
                                 Me.txtNumber.Text.Trim & vbTab & _
                                 Ex.Message)
        End Try

    End Sub

    ' //お引き出し
    Private Sub cmdPay_Click(ByVal sender As Object, _
                             ByVal e As System.EventArgs) _
                       Handles cmdPay.Click

        ' //実行
        Try
            ' Under clsInherit1 the funds check runs first, then the base checks the amount,
            ' number and PIN.
            m_objAccount.p_mtdPay(Me.txtNumber.Text.Trim, _
                                  CType(Me.txtAmount.Text.Trim, Decimal), _
                                  Me.txtPassword.Text.Trim)
            ' Logged only when no exception occurred, so this line means the balance changed.
            Me.lstHist.Items.Add(Me.cmdPay.Text & vbTab & _
                                  Me.txtNumber.Text.Trim & vbTab & _
                                  Me.txtAmount.Text.Trim)
        Catch Ex As Exception
            ' On failure the error message replaces the amount in the log line.
            Me.lstHist.Items.Add(Me.cmdPay.Text & vbTab & _
                                 Me.txtNumber.Text.Trim & vbTab & _
                                 Ex.Message)
        End Try

    End Sub

    ' //残高照会
    Private Sub cmdBalance_Click(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) _
                           Handles cmdBalance.Click

        ' //実行
        Me.lstHist.Items.Add(Me.cmdBalance.Text & vbTab & _
                             Me.txtNumber.Text.Trim & vbTab & _
                             m_objAccount.prpBalance)

    End Sub

#End Region

End Class
