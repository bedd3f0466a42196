Partial Class AboutBox1
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents Label_バージョン As System.Windows.Forms.Label
    Friend WithEvents Label_登録情報 As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label_バージョン = New System.Windows.Forms.Label
        Me.Label_登録情報 = New System.Windows.Forms.Label
        Me.OKButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label_バージョン
        '
        Me.Label_バージョン.Location = New System.Drawing.Point(12, 16)
        Me.Label_バージョン.Name = "Label_バージョン"
        Me.Label_バージョン.Size = New System.Drawing.Size(320, 20)
        Me.Label_バージョン.TabIndex = 0
        '
        'Label_登録情報
        '
        Me.Label_登録情報.Location = New System.Drawing.Point(12, 44)
        Me.Label_登録情報.Name = "Label_登録情報"
        Me.Label_登録情報.Size = New System.Drawing.Size(320, 20)
        Me.Label_登録情報.TabIndex = 1
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Location = New System.Drawing.Point(257, 76)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 24)
        Me.OKButton.TabIndex = 2
        Me.OKButton.Text = "OK"
        '
        'AboutBox1
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(344, 112)
        Me.Controls.Add(Me.Label_バージョン)
        Me.Controls.Add(Me.Label_登録情報)
        Me.Controls.Add(Me.OKButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン・登録情報"
        Me.ResumeLayout(False)

    End Sub

End Class
