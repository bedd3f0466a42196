''' <summary>
''' Drives Form1's file commands through its buttons and menu items, then checks data.txt or the
''' chosen file. Each test opens a fresh form in a new working folder with its machines added.
''' Answers are queued before the click, because modal boxes take them in the order they open.
''' Closes that end the process run in a child process instead.
''' </summary>
Public Class FileTests
    <Fact>
    Sub SaveButtonWritesDataTxtWithAMessage()
        Dim form As Form1 = Open("101", "102")
        Answer(DialogResult.OK)
        form.P朝一台_Button_保存.PerformClick()
        Assert.Contains("保存しました", Asked.Single())
        ' Each machine without marks is written as number;000000@0 and ended by a bar, in list
        ' order.
        Assert.Equal("101;000000@0|102;000000@0|", File.ReadAllText(DataTxt))
    End Sub

    <Fact>
    Sub MenuSaveWritesDataTxt()
        Dim form As Form1 = Open("101", "102")
        form.MenuItem7.PerformClick()
        Assert.Equal("101;000000@0|102;000000@0|", File.ReadAllText(DataTxt))
    End Sub

    <Fact>
    Sub LoadShowsTheChosenFile()
        Dim form As Form1 = Open("101")
        Dim chosen As String = Path.Combine(NewFolder(), "読み込み.txt")
        File.WriteAllText(chosen, "201;261201@1~261202@X|202;000000@0|")
        ' The first answer goes to the box that opens before the file dialog; the second picks the
        ' file in OpenFileDialog1.
        Answer(DialogResult.OK)
        Answer(DialogResult.OK, chosen, form.OpenFileDialog1)
        form.MenuItem3.PerformClick()
        Assert.Equal("201,202", Machines(form))
        Assert.Equal("201;261201@1~261202@X|202;000000@0|", Line(form))
        File.WriteAllText(chosen, "")
        Answer(DialogResult.OK)
        Answer(DialogResult.OK, chosen, form.OpenFileDialog1)
        form.MenuItem3.PerformClick()
        ' An empty file loads as no machines at all.
        Assert.Equal("", Machines(form))
    End Sub

    <Fact>
    Sub ExportWritesTheChosenFile()
        Dim form As Form1 = Open("101")
        Dim chosen As String = Path.Combine(NewFolder(), "書き出し.txt")
        Answer(DialogResult.OK, chosen, form.SaveFileDialog1)
        form.MenuItem2.PerformClick()
        Assert.Equal("101;000000@0|", File.ReadAllText(chosen))
    End Sub

    <Fact>
    Sub ClearEmptiesTheDataAndDataTxt()
        Dim form As Form1 = Open("101")
        form.MenuItem7.PerformClick()
        Answer(DialogResult.OK)
        form.MenuItem4.PerformClick()
        Assert.Equal("", Machines(form))
        Assert.Equal("", File.ReadAllText(DataTxt))
    End Sub

    <Fact>
    Sub CloseWithChangesAsksAndCancelKeepsTheWindow()
        Dim form As Form1 = Open("101")
        Answer(DialogResult.Cancel)
        form.MenuItem10.PerformClick()
        Assert.Contains("保存されて無いデータがあります", Asked.Single())
        Assert.True(form.Visible)
    End Sub

    'Form1_Closing ends the process (End) in the other cases, so they run in ChildProgram.
    <Theory>
    <InlineData("Cancel", "", "101;000000@0|")>
    <InlineData("Yes", "102", "101;000000@0|102;000000@0|")>
    <InlineData("No", "102", "101;000000@0|")>
    Sub CloseExitsAtOnceWithoutChangesAndAfterYesOrNo(ByVal answered As String, ByVal added As String, ByVal saved As String)
        Dim run() As String = Child("101;000000@0|", answered, added)
        ' Exit code 0 means Form1_Closing ended the process; ChildProgram returns 2 only when the
        ' window outlived the 終了 click.
        Assert.Equal("0", run(0))
        Assert.Equal(saved, run(2))
    End Sub
End Class
