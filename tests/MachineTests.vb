''' <summary>
''' Covers adding, deleting, moving, selecting and renaming machines, checking the machine list and
''' the data line after each step. Each test opens a fresh form with the listed machines. Answers
''' are queued before the action that opens a box.
''' </summary>
Public Class MachineTests
    ''' <summary>
    ''' Data line of the three starting machines with no marks, used to show that a refused action
    ''' changed nothing.
    ''' </summary>
    Const Three As String = "101;000000@0|102;000000@0|103;000000@0|"

    <Fact>
    Sub AddAppendsTheTypedMachine()
        Dim form As Form1 = Open("101")
        ' Spaces around the typed number are dropped before it is added.
        Type(form, " 102 ", form.P朝一台_Button_台を追加)
        Assert.Equal("101,102", Machines(form))
        Assert.Equal("101;000000@0|102;000000@0|", Line(form))
    End Sub

    <Theory>
    <InlineData("", "台番号を入力して下さい")>
    <InlineData("123456789012345678901", "20文字以内")>
    <InlineData("1@2", "使用できません")>
    <InlineData("101", "既に同じ台番号")>
    Sub AddRefuses(ByVal typed As String, ByVal message As String)
        ' Each row types a number that is refused with its message: empty, over 20 characters,
        ' containing @, or already present. The data line stays as it was.
        Dim form As Form1 = Open("101")
        Answer(DialogResult.OK)
        Type(form, typed, form.P朝一台_Button_台を追加)
        Assert.Contains(message, Asked.Single())
        Assert.Equal("101;000000@0|", Line(form))
    End Sub

    <Fact>
    Sub AddRefusesAFourthMachineWhileUnregistered()
        Dim form As Form1 = Open("101", "102", "103")
        Answer(DialogResult.OK)
        Type(form, "104", form.P朝一台_Button_台を追加)
        ' Without registration, three machines is the limit.
        Assert.Contains("試用制限", Asked.Single())
        Assert.Equal(Three, Line(form))
    End Sub

    <Fact>
    Sub DeleteRemovesTheTypedMachineAfterOK()
        Dim form As Form1 = Open("101", "102", "103")
        Answer(DialogResult.OK)
        Type(form, "102", form.P朝一台_Button_台を削除)
        Assert.Equal("101,103", Machines(form))
        Assert.Equal("101;000000@0|103;000000@0|", Line(form))
    End Sub

    <Fact>
    Sub MoveUpAndDownSwapWithTheNeighbour()
        Dim form As Form1 = Open("101", "102", "103")
        form.P朝一台_TextBox_台番号.Text = "102"
        ' The move buttons act on MouseDown, so the press is raised that way; the typed machine
        ' swaps with its neighbour, so moving 102 up gives 102,101,103.
        MouseDown(form.P朝一台_Button_台を上に移動, 1, 1)
        Assert.Equal("102,101,103", Machines(form))
        MouseDown(form.P朝一台_Button_台を下に移動, 1, 1)
        MouseDown(form.P朝一台_Button_台を下に移動, 1, 1)
        Assert.Equal("101,103,102", Machines(form))
    End Sub

    <Fact>
    Sub MoveAtTheTopOrBottomChangesNothing()
        Dim form As Form1 = Open("101", "102", "103")
        form.P朝一台_TextBox_台番号.Text = "101"
        MouseDown(form.P朝一台_Button_台を上に移動, 1, 1)
        form.P朝一台_TextBox_台番号.Text = "103"
        MouseDown(form.P朝一台_Button_台を下に移動, 1, 1)
        ' Moving the first machine up or the last one down leaves the order as it was.
        Assert.Equal(Three, Line(form))
    End Sub

    <Fact>
    Sub ClickOnANumberPutsItInTheBoxAndHighlightsIt()
        Dim form As Form1 = Open("101", "102", "103")
        MouseDown(form.P朝一台_PictureBox_台番号, 5, 16 + 5)
        Assert.Equal("102", form.P朝一台_TextBox_台番号.Text)
        Dim list As Bitmap = CType(form.P朝一台_PictureBox_台番号.Image, Bitmap)
        ' Row 1 (y 16 to 31) is painted SkyBlue for the chosen machine, while row 0 stays White.
        Assert.Equal(Color.SkyBlue.ToArgb(), list.GetPixel(2, 16 + 2).ToArgb())
        Assert.Equal(Color.White.ToArgb(), list.GetPixel(2, 2).ToArgb())
    End Sub

    <Fact>
    Sub RenameTakesTheAnswerOfTheInputBox()
        Dim form As Form1 = Open("101", "102", "103")
        Answer(DialogResult.OK, "201")
        Type(form, "102", form.ContextMenu_台番号を変更)
        ' The input box answer replaces 102 in place, keeping its position.
        Assert.Equal("101;000000@0|201;000000@0|103;000000@0|", Line(form))
    End Sub

    <Theory>
    <InlineData("", "台番号を入力して下さい")>
    <InlineData("999", "入力した台番号はありません")>
    Sub RenameRefusesTheTypedMachine(ByVal typed As String, ByVal message As String)
        Dim form As Form1 = Open("101", "102", "103")
        Answer(DialogResult.OK)
        Type(form, typed, form.ContextMenu_台番号を変更)
        Assert.Contains(message, Asked.Single())
        Assert.Equal(Three, Line(form))
    End Sub

    <Theory>
    <InlineData("123456789012345678901", "20文字以内")>
    <InlineData("2;01", "使用できません")>
    <InlineData("103", "既に同じ台番号")>
    Sub RenameAsksAgainForAWrongNameAndCancelLeavesIt(ByVal answered As String, ByVal message As String)
        Dim form As Form1 = Open("101", "102", "103")
        Answer(DialogResult.OK, answered)
        Answer(DialogResult.OK)
        Answer(DialogResult.Cancel)
        Type(form, "102", form.ContextMenu_台番号を変更)
        ' Three boxes open: the input box answered wrongly, the message answered OK, and the input
        ' box again, whose Cancel leaves the data unchanged.
        Assert.Equal(3, Asked.Count)
        Assert.Contains(message, Asked(1))
        Assert.Equal(Three, Line(form))
    End Sub
End Class
