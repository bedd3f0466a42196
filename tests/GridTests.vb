''' <summary>
''' Checks the grid's mouse and scroll handling. Each cell is 16 pixels square, with dates as
''' columns and machines as rows. Clicks are raised through OnMouseDown at points inside a cell.
''' </summary>
Public Class GridTests
    <Fact>
    Sub ClickChangesTheStateOfTheCellUnderThePointer()
        Dim form As Form1 = Open("101", "102")
        form.P朝一台_VScrollBar1.Value = 1
        Raise(form.P朝一台_VScrollBar1, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 1))
        ' Point x = 300*16+3, y = 16+3 is column 300, row 1 of the picture's own coordinates, so
        ' the mark goes to 102 even after the scroll.
        MouseDown(form.P朝一台_PictureBox_メイン, 300 * 16 + 3, 16 + 3)
        Assert.Equal("101;000000@0|102;" & Format(Dates(form)(300), "yyMMdd") & "@1|", Line(form))
    End Sub

    <Fact>
    Sub EachClickCyclesTheStateUntilItIsCleared()
        Dim form As Form1 = Open("101")
        Dim states As String = ""
        For click As Integer = 1 To 14
            MouseDown(form.P朝一台_PictureBox_メイン, 300 * 16 + 3, 3)
            ' Index 11 is the mark's state: "101;" takes 4 characters, yyMMdd takes 6 and @ takes
            ' 1.
            states &= Line(form).Substring(11, 1)
        Next
        Assert.Equal("123456XABCDEFq", states)
        MouseDown(form.P朝一台_PictureBox_メイン, 300 * 16 + 3, 3)
        ' The fifteenth click clears the mark, so the machine falls back to 000000@0.
        Assert.Equal("101;000000@0|", Line(form))
        Type(form, "102", form.P朝一台_Button_台を追加)
        Assert.Equal("101,102", Machines(form))
    End Sub

    <Fact>
    Sub ClickWithNoMachineIsRefused()
        Dim form As Form1 = Open()
        Answer(DialogResult.OK)
        MouseDown(form.P朝一台_PictureBox_メイン, 300 * 16 + 3, 3)
        Assert.Contains("先に台番号を追加して下さい", Asked.Single())
    End Sub

    <Fact>
    Sub YearButtonsShowTheYearBeforeAndAfter()
        Dim form As Form1 = Open("101")
        Dim first As Date = Dates(form)(0)
        MouseDown(form.P朝一台_Button_1年前を表示, 1, 1)
        Assert.Equal(first.AddYears(-1), Dates(form)(0))
        MouseDown(form.P朝一台_Button_1年後を表示, 1, 1)
        MouseDown(form.P朝一台_Button_1年後を表示, 1, 1)
        Assert.Equal(first.AddYears(1), Dates(form)(0))
    End Sub

    <Fact>
    Sub ScrollBarsWheelAndSplitterMoveTheGrid()
        Dim form As Form1 = Open("101", "102")
        form.P朝一台_HScrollBar1.Value = 10
        Raise(form.P朝一台_HScrollBar1, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 10))
        ' Scroll value 10 shifts the grid and the date strip left by 10 × 16 = 160 pixels.
        Assert.Equal(-160, form.P朝一台_PictureBox_メイン.Left)
        Assert.Equal(-160, form.P朝一台_PictureBox_日付.Left)
        Raise(form, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120))
        ' A wheel delta of -120 scrolls down one 16-pixel row, moving the grid and the number list
        ' together.
        Assert.Equal(-16, form.P朝一台_PictureBox_メイン.Top)
        Assert.Equal(-16, form.P朝一台_PictureBox_台番号.Top)
        form.P朝一台_Splitter1.SplitPosition = 200
        Raise(form.P朝一台_Splitter1, "OnSplitterMoved", New SplitterEventArgs(0, 0, 200, 0))
        Assert.Equal(form.P朝一台_Panel_台番号.Width, form.P朝一台_PictureBox_台番号.Image.Width)
    End Sub
End Class
