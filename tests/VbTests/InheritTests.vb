Imports vbpInherit

' Part 001: the account window, driven through its text boxes and buttons, and the two account
' classes that have no window.
Public Class InheritTests

    ''' <summary>
    ''' The same text is expected in history lines and as the message of OrignalErrorException from
    ''' both window-less classes.
    ''' </summary>
    Private Const NoFunds As String = "残高不足のため、お引き出し出来ません。"

    ''' <summary>
    ''' Builds a history line as the window writes it: command, account number, then amount or
    ''' message, joined by tabs. For example, Entry("残高照会", "12345678", "500") gives "残高照会", tab,
    ''' "12345678", tab, "500".
    ''' </summary>
    Private Shared Function Entry(ByVal cmd As String, ByVal number As String, ByVal text As String) As String
        Return cmd & vbTab & number & vbTab & text
    End Function

    ' Shows the window and opens the account with the values it starts with (12345678, PIN 1234).
    Private Shared Function Opened() As frmInherit
        Dim frm = Shown(Of frmInherit)()
        Click(frm, "cmdOpen")
        Return frm
    End Function

    ' Sets the amount when one is given, clicks the button and returns the history's last line.
    Private Shared Function Run(ByVal frm As Form, ByVal button As String, Optional ByVal amount As String = Nothing) As String
        ' Nothing leaves txtAmount as it is; cmdBalance calls pass no amount.
        If amount IsNot Nothing Then frm.Controls("txtAmount").Text = amount
        Click(frm, button)
        ' Only the last line is returned, so each assertion checks the entry the click just added.
        Return Lines(frm, "lstHist").Last()
    End Function

    <Fact>
    Public Sub OpenWritesHistoryAndReopenKeepsBalance()
        Using frm = Opened()
            Assert.Equal({"口座開設"}, Lines(frm, "lstHist"))
            Run(frm, "cmdDeposit", "500")
            ' Opening again under another number must keep the 500 already deposited, as the
            ' balance line below shows.
            frm.Controls("txtNumber").Text = "87654321"
            Click(frm, "cmdOpen")
            Assert.Equal(Entry("残高照会", "87654321", "500"), Run(frm, "cmdBalance"))
        End Using
    End Sub

    <Fact>
    Public Sub DepositAddsAmountOrWritesTheError()
        Using frm = Opened()
            Assert.Equal(Entry("お預け入れ", "12345678", "100000"), Run(frm, "cmdDeposit", "100000"))
            ' Non-numeric text must not be echoed. The line keeps the command and number prefix
            ' and ends with other text.
            Dim notANumber = Run(frm, "cmdDeposit", "abc")
            Assert.StartsWith(Entry("お預け入れ", "12345678", ""), notANumber)
            Assert.NotEqual(Entry("お預け入れ", "12345678", "abc"), notANumber)
            ' An unknown number writes the error, and the 5 is not added: the balance stays
            ' 100000.
            frm.Controls("txtNumber").Text = "99999999"
            Assert.Equal(Entry("お預け入れ", "99999999", "口座番号に誤りがあります。"), Run(frm, "cmdDeposit", "5"))
            frm.Controls("txtNumber").Text = "12345678"
            Assert.Equal(Entry("残高照会", "12345678", "100000"), Run(frm, "cmdBalance"))
        End Using
    End Sub

    <Fact>
    Public Sub WithdrawChecksBalanceThenNumberThenPin()
        Using frm = Opened()
            Run(frm, "cmdDeposit", "100000")
            ' 100000 − 30000 leaves 70000. So 70001 is one over, while 70000 is exactly enough.
            Assert.Equal(Entry("お引き出し", "12345678", "30000"), Run(frm, "cmdPay", "30000"))
            Assert.Equal(Entry("お引き出し", "12345678", NoFunds), Run(frm, "cmdPay", "70001"))
            frm.Controls("txtPassword").Text = "9999"
            ' A wrong PIN with the right number and enough funds gives the PIN error.
            Assert.Equal(Entry("お引き出し", "12345678", "暗証番号に誤りがあります。"), Run(frm, "cmdPay", "70000"))
            frm.Controls("txtNumber").Text = "99999999"
            Assert.Equal(Entry("お引き出し", "99999999", "口座番号に誤りがあります。"), Run(frm, "cmdPay", "70000"))
            ' With both number and PIN wrong, 70001 still gives NoFunds, so the balance is checked
            ' first. At 70000 the number error wins over the PIN error.
            Assert.Equal(Entry("お引き出し", "99999999", NoFunds), Run(frm, "cmdPay", "70001"))
            frm.Controls("txtNumber").Text = "12345678"
            frm.Controls("txtPassword").Text = "1234"
            Assert.Equal(Entry("お引き出し", "12345678", "70000"), Run(frm, "cmdPay", "70000"))
            ' None of the rejected attempts changed the balance, since 70000 − 70000 gives 0.
            Assert.Equal(Entry("残高照会", "12345678", "0"), Run(frm, "cmdBalance"))
        End Using
    End Sub

    <Fact>
    Public Sub BalanceShowsTheSumOfDeposits()
        Using frm = Opened()
            Run(frm, "cmdDeposit", "100000")
            Run(frm, "cmdDeposit", "50000")
            Assert.Equal(Entry("残高照会", "12345678", "150000"), Run(frm, "cmdBalance"))
        End Using
    End Sub

    <Fact>
    Public Sub Inherit2WithdrawsUpTo300000BelowZero()
        Dim account As New clsInherit2()
        account.p_mtdOpenAccount("1", "name", "pin")
        account.p_mtdDeposit("1", 50000D)
        ' 50000 − 350000 gives −300000, which is accepted. One more unit is refused with NoFunds.
        account.p_mtdPay("1", 350000D, "pin")
        Assert.Equal(-300000D, account.prpBalance)
        Assert.Equal(NoFunds, Assert.Throws(Of OrignalErrorException)(Sub() account.p_mtdPay("1", 1D, "pin")).Message)
    End Sub

    <Fact>
    Public Sub InheritTakesAmountsAsTextWithItsOwnChecks()
        Dim account As New clsInherit()
        account.p_mtdOpenAccount("1", "name", "pin")
        ' Amounts go in as text here; 1000 − 300 leaves 700, so "701" is refused.
        account.p_mtdDeposit("1", "1000")
        account.p_mtdPay("1", "300", "pin")
        Assert.Equal(700D, account.prpBalance)
        ' Text that is not a number is refused with the amount-field message instead of NoFunds.
        Assert.Equal("金額欄に誤りがあります。", Assert.Throws(Of OrignalErrorException)(Sub() account.p_mtdDeposit("1", "x1")).Message)
        Assert.Equal(NoFunds, Assert.Throws(Of OrignalErrorException)(Sub() account.p_mtdPay("1", "701", "pin")).Message)
    End Sub

End Class
