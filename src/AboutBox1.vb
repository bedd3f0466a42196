''' <summary>
''' Fills the about box when it loads: the version label copies Form1's title, and the registration
''' label shows Form1's x_pub_mail, or 未登録 when that is empty; OK closes the box.
''' </summary>
Public Class AboutBox1

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ソフト名とバージョンはForm1のタイトル、登録情報はForm1のx_pub_mailを表示
        Label_バージョン.Text = Form1.Text
        If Form1.x_pub_mail = "" Then
            Label_登録情報.Text = "登録情報：　未登録"
        Else
            Label_登録情報.Text = "登録情報：　" & Form1.x_pub_mail
        End If
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
