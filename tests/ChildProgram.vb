'Runs as the program does, from its own folder (Helpers.Child): shows Form1, which reads data.txt, and prints its machines,
'its data line and whether today's column is in sight. With args (answer [machine]) it adds machine, if given, then chooses
'File > 終了, answering a save question with answer; Form1_Closing ends the process, so 2 tells that the window stayed.
Module ChildProgram
    Function Main(ByVal args() As String) As Integer
        Dim form As Form1 = Show()
        Console.WriteLine(Machines(form))
        Console.WriteLine(Line(form))
        Dim column As Integer = Array.IndexOf(Dates(form), Today) - form.P朝一台_HScrollBar1.Value
        Console.WriteLine(column >= 0 AndAlso column * 16 < form.P朝一台_Panel_メイン.Width)
        If args.Length = 0 Then Return 0
        If args.Length > 1 Then Type(form, args(1), form.P朝一台_Button_台を追加)
        Answer(CType([Enum].Parse(GetType(DialogResult), args(0)), DialogResult))
        form.MenuItem10.PerformClick()
        Return 2
    End Function
End Module
