Partial Class frmShadows
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

#Region " Windows フォーム デザイナは、この場所に生成されたコードを変更します。 "
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmdExec As System.Windows.Forms.Button
    Friend WithEvents lstResult As System.Windows.Forms.ListBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdExec = New System.Windows.Forms.Button
        Me.lstResult = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'cmdExec
        '
        Me.cmdExec.Location = New System.Drawing.Point(16, 16)
        Me.cmdExec.Name = "cmdExec"
        Me.cmdExec.Size = New System.Drawing.Size(264, 48)
        Me.cmdExec.TabIndex = 0
        Me.cmdExec.Text = "実行"
        '
        'lstResult
        '
        Me.lstResult.ItemHeight = 12
        Me.lstResult.Location = New System.Drawing.Point(8, 72)
        Me.lstResult.Name = "lstResult"
        Me.lstResult.Size = New System.Drawing.Size(280, 184)
        Me.lstResult.TabIndex = 1
        '
        'frmShadows
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.lstResult)
        Me.Controls.Add(Me.cmdExec)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
