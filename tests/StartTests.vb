''' <summary>
''' Runs the program in a child process to check startup: it lists the machines of data.txt, keeps
''' their data line, shows today's column, and creates an empty data.txt when there is none.
''' </summary>
Public Class StartTests
    <Fact>
    Sub ListsTheMachinesOfDataTxtAroundToday()
        Dim data As String = "101;" & Format(Today, "yyMMdd") & "@3~261201@X|102;000000@0|"
        Dim run() As String = Child(data)
        Assert.Equal("0", run(0))
        Dim printed() As String = run(1).Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        Assert.Equal("101,102", printed(0))
        Assert.Equal(data, printed(1))
        Assert.Equal("True", printed(2))
    End Sub

    <Fact>
    Sub CreatesAnEmptyDataTxtWhenThereIsNone()
        Dim run() As String = Child(Nothing)
        Assert.Equal("", run(2))
    End Sub
End Class
