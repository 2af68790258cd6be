Partial Class frmInherit
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナーで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdExec As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Private Sub InitializeComponent()
        Me.cmdExec = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdExec
        '
        Me.cmdExec.Location = New System.Drawing.Point(8, 8)
        Me.cmdExec.Name = "cmdExec"
        Me.cmdExec.Size = New System.Drawing.Size(352, 88)
        Me.cmdExec.TabIndex = 0
        Me.cmdExec.Text = "実行"
        '
        'frmInherit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(368, 104)
        Me.Controls.Add(Me.cmdExec)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmInherit"
        Me.Text = "継承サンプル 9"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
