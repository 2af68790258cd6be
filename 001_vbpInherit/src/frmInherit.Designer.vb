Option Explicit On 
Option Strict On

' //------------------------------------------------
' //　オープニングフォーム定義
' //------------------------------------------------
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInherit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ' メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    ' Windows フォーム デザイナーを使用して変更できます。  
    ' コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblNumber = New System.Windows.Forms.Label
        Me.txtNumber = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.lblHist = New System.Windows.Forms.Label
        Me.lstHist = New System.Windows.Forms.ListBox
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.cmdDeposit = New System.Windows.Forms.Button
        Me.cmdPay = New System.Windows.Forms.Button
        Me.cmdBalance = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblNumber
        '
        Me.lblNumber.Location = New System.Drawing.Point(8, 40)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(56, 19)
        Me.lblNumber.TabIndex = 1
        Me.lblNumber.Text = "口座番号:"
        Me.lblNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumber
        '
        Me.txtNumber.Location = New System.Drawing.Point(72, 40)
        Me.txtNumber.MaxLength = 8
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(56, 19)
        Me.txtNumber.TabIndex = 2
        Me.txtNumber.Text = "12345678"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(8, 64)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(56, 19)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "口座氏名:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(72, 64)
        Me.txtName.MaxLength = 20
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(208, 19)
        Me.txtName.TabIndex = 4
        Me.txtName.Text = "XXXXX　YYYYYY"
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(8, 88)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(56, 19)
        Me.lblPassword.TabIndex = 5
        Me.lblPassword.Text = "暗証番号:"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(72, 88)
        Me.txtPassword.MaxLength = 8
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(56, 19)
        Me.txtPassword.TabIndex = 4
        Me.txtPassword.Text = "1234"
        '
        'lblAmount
        '
        Me.lblAmount.Location = New System.Drawing.Point(8, 112)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(56, 19)
        Me.lblAmount.TabIndex = 6
        Me.lblAmount.Text = "金額:"
        Me.lblAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(72, 112)
        Me.txtAmount.MaxLength = 8
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(96, 19)
        Me.txtAmount.TabIndex = 7
        Me.txtAmount.Text = "100000"
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHist
        '
        Me.lblHist.Location = New System.Drawing.Point(8, 136)
        Me.lblHist.Name = "lblHist"
        Me.lblHist.Size = New System.Drawing.Size(56, 19)
        Me.lblHist.TabIndex = 8
        Me.lblHist.Text = "取引履歴:"
        Me.lblHist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstHist
        '
        Me.lstHist.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstHist.HorizontalScrollbar = True
        Me.lstHist.ItemHeight = 12
        Me.lstHist.Location = New System.Drawing.Point(72, 136)
        Me.lstHist.Name = "lstHist"
        Me.lstHist.ScrollAlwaysVisible = True
        Me.lstHist.Size = New System.Drawing.Size(296, 124)
        Me.lstHist.TabIndex = 9
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(8, 8)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(80, 24)
        Me.cmdOpen.TabIndex = 10
        Me.cmdOpen.Text = "口座開設"
        '
        'cmdDeposit
        '
        Me.cmdDeposit.Location = New System.Drawing.Point(96, 8)
        Me.cmdDeposit.Name = "cmdDeposit"
        Me.cmdDeposit.Size = New System.Drawing.Size(80, 24)
        Me.cmdDeposit.TabIndex = 11
        Me.cmdDeposit.Text = "お預け入れ"
        '
        'cmdPay
        '
        Me.cmdPay.Location = New System.Drawing.Point(184, 8)
        Me.cmdPay.Name = "cmdPay"
        Me.cmdPay.Size = New System.Drawing.Size(80, 24)
        Me.cmdPay.TabIndex = 12
        Me.cmdPay.Text = "お引き出し"
        '
        'cmdBalance
        '
        Me.cmdBalance.Location = New System.Drawing.Point(272, 8)
        Me.cmdBalance.Name = "cmdBalance"
        Me.cmdBalance.Size = New System.Drawing.Size(80, 24)
        Me.cmdBalance.TabIndex = 13
        Me.cmdBalance.Text = "残高照会"
        '
        'frmInherit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(368, 266)
        Me.Controls.Add(Me.cmdBalance)
        Me.Controls.Add(Me.cmdPay)
        Me.Controls.Add(Me.cmdDeposit)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.lstHist)
        Me.Controls.Add(Me.lblHist)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtNumber)
        Me.Controls.Add(Me.lblNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmInherit"
        Me.Text = "継承サンプル 7"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNumber As System.Windows.Forms.Label
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblHist As System.Windows.Forms.Label
    Friend WithEvents lstHist As System.Windows.Forms.ListBox
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents cmdBalance As System.Windows.Forms.Button
    Friend WithEvents cmdDeposit As System.Windows.Forms.Button
    Friend WithEvents cmdPay As System.Windows.Forms.Button
End Class
