Imports System.Reflection

'Shows Form1 the way the program does and drives it through its own handlers.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Module Helpers
    Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    'Form1's default instance, which the program starts, shown in the working folder.
    Function Show() As Form1
        Dim form As Form1 = Global.パチンコ攻略データ帳_プロ用_.My.MyProject.Forms.Form1
        If form.Visible Then
            form.Dispose()
            form = Global.パチンコ攻略データ帳_プロ用_.My.MyProject.Forms.Form1
        End If
        Asked.Clear()
        Answers.Clear()
        If Answerer Is Nothing Then
            Answerer = New Timer With {.Interval = 50}
            AddHandler Answerer.Tick, AddressOf AnswerBox
            Answerer.Start()
        End If
        form.Show()
        Return form
    End Function

    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    End Function

    'data.txt in the program's own folder, which is the test runner's here.
    Public ReadOnly DataTxt As String = Path.Combine(Application.StartupPath, "data.txt")

    'Form1 in a new temporary working folder with no data.txt, with machines added through 追加.
    Function Open(ByVal ParamArray machines() As String) As Form1
        Directory.SetCurrentDirectory(NewFolder())
        IO.File.Delete(DataTxt)
        Dim form As Form1 = Show()
        For Each machine As String In machines
            Type(form, machine, form.P朝一台_Button_台を追加)
        Next
        Return form
    End Function

    'Runs ChildProgram.Main with args, started from another folder, in a temporary copy of the output folder (the program beside it)
    'holding data.txt with data (Nothing: none). Returns its exit code, what it printed and data.txt after it.
    Function Child(ByVal data As String, ByVal ParamArray args() As String) As String()
        Dim folder As String = NewFolder()
        For Each file As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        If data IsNot Nothing Then IO.File.WriteAllText(Path.Combine(folder, "data.txt"), data)
        Dim start As New ProcessStartInfo("mono", Path.Combine(folder, "Tests.exe") & " " & String.Join(" ", args)) With {.WorkingDirectory = NewFolder(), .UseShellExecute = False, .RedirectStandardOutput = True}
        Using run As Process = Process.Start(start)
            Dim printed As String = run.StandardOutput.ReadToEnd()
            Assert.True(run.WaitForExit(60000))
            Dim result() As String = {run.ExitCode.ToString(), printed, IO.File.ReadAllText(Path.Combine(folder, "data.txt"))}
            Directory.Delete(folder, True)
            Return result
        End Using
    End Function

    Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Any).GetValue(target)
    End Function

    'Runs a protected or private method, such as a control's OnMouseDown that raises its event.
    Sub Raise(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(name, Any).Invoke(target, args)
    End Sub

    Sub MouseDown(ByVal target As Control, ByVal x As Integer, ByVal y As Integer)
        Raise(target, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    'The data line as Form1 writes it to data.txt.
    Function Line(ByVal form As Form1) As String
        Raise(form, "x_1行のデータを作成_sub")
        Return CStr(Field(form, "x_1行のデータ"))
    End Function

    'Types machine into the number box and clicks target (a button or menu item).
    Sub Type(ByVal form As Form1, ByVal machine As String, ByVal target As Object)
        form.P朝一台_TextBox_台番号.Text = machine
        target.PerformClick()
    End Sub

    Function Dates(ByVal form As Form1) As Date()
        Return CType(Field(form, "x_pri_表示する日付"), Date())
    End Function

    Function Machines(ByVal form As Form1) As String
        Return String.Join(",", CType(Field(form, "x_pri_表示する台番号"), String()))
    End Function

    '--- modal boxes: each one that opens is noted in Asked and answered with the next of Answer's answers (none left: Cancel),
    'by its button of that name where it has one
    Public Asked As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Tuple(Of DialogResult, String, FileDialog))
    <ThreadStatic> Private Answerer As Timer

    'text goes into an input box, or is the file name chosen in dialog.
    Sub Answer(ByVal result As DialogResult, Optional ByVal text As String = Nothing, Optional ByVal dialog As FileDialog = Nothing)
        Answers.Enqueue(Tuple.Create(result, text, dialog))
    End Sub

    Private Sub AnswerBox(ByVal sender As Object, ByVal e As EventArgs)
        Dim box As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If box Is Nothing Then Exit Sub
        Dim message As FieldInfo = box.GetType().GetField("msgbox_text", Any)
        Asked.Add(box.Text & ":" & If(message Is Nothing, "", message.GetValue(box)) & String.Join("/", box.Controls.Cast(Of Control).Select(Function(c) c.Text)))
        Dim a = If(Answers.Count > 0, Answers.Dequeue(), Tuple.Create(DialogResult.Cancel, CStr(Nothing), CType(Nothing, FileDialog)))
        If a.Item3 IsNot Nothing AndAlso a.Item1 = DialogResult.OK Then
            CType(GetType(FileDialog).GetField("fileNameComboBox", Any).GetValue(a.Item3), ComboBox).Text = a.Item2
            CType(GetType(FileDialog).GetField("openSaveButton", Any).GetValue(a.Item3), Button).PerformClick()
            Exit Sub
        End If
        For Each input As TextBox In box.Controls.OfType(Of TextBox)()
            input.Text = a.Item2
        Next
        Dim button As Button = box.Controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = a.Item1.ToString())
        If button IsNot Nothing Then button.PerformClick() Else box.DialogResult = a.Item1
    End Sub
End Module
