''' <summary>
''' Checks the Help menu and the information tabs: the about box, a serial key file that must be
''' refused, and the picture each tab shows.
''' </summary>
Public Class HelpTests
    <Fact>
    Sub AboutShowsTheVersionAndTheTrialState()
        Dim form As Form1 = Open("101")
        Answer(DialogResult.OK)
        form.MenuItem5.PerformClick()
        Assert.Contains(form.Text, Asked.Single())
        Assert.Contains("未登録", Asked.Single())
    End Sub

    <Fact>
    Sub AnInvalidSerialKeyIsRefused()
        Dim form As Form1 = Open("101", "102", "103")
        Dim key As String = Path.Combine(Path.GetTempPath(), "p_data_pro_key.bin")
        File.WriteAllText(key, "someone@example.com 0123456789abcdef")
        Answer(DialogResult.OK, key, form.OpenFileDialog1)
        Answer(DialogResult.OK)
        form.MenuItem11.PerformClick()
        ' Asked(0) is the file dialog that picked the key file, so the refusal is the second box.
        Assert.Contains("シリアルキー登録は失敗しました", Asked(1))
        Assert.False(File.Exists("user.ini"))
        Answer(DialogResult.OK)
        Type(form, "104", form.P朝一台_Button_台を追加)
        ' After the refused key the form is still in trial mode and refuses a fourth machine.
        Assert.Contains("試用制限", Asked(2))
        form.TabControl1.SelectedTab = form.TabPage3
        Assert.True(form.Panel6.Visible)
    End Sub

    <Fact>
    Sub TheInformationTabsShowTheirPictures()
        Dim form As Form1 = Open("101")
        form.TabControl1.SelectedTab = form.TabPage2
        Assert.True(form.PictureBox7.Visible AndAlso form.PictureBox7.Image IsNot Nothing)
        form.TabControl1.SelectedTab = form.TabPage3
        Assert.True(form.Panel6.Visible AndAlso form.Panel6.BackgroundImage IsNot Nothing)
        ' On TabPage3 the picture is carried by Panel6, while PictureBox6 stays hidden.
        Assert.False(form.PictureBox6.Visible)
        form.TabControl1.SelectedTab = form.TabPage7
        Assert.True(form.PictureBox1.Visible AndAlso form.PictureBox1.Image IsNot Nothing)
    End Sub
End Class
