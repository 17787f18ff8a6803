Imports System.Reflection

' Windows Forms under Mono must not be driven from several test threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ' Reads or writes a form's private field, to set a hand where chance would decide.
    Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Flags).GetValue(target)
    End Function

    Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, Flags).SetValue(target, value)
    End Sub

    Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, Flags).Invoke(target, args)
    End Function

    ' Lets pending window messages and timers run for a while.
    Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Runs an action and closes every message box it opens, returning their texts. Mono's message
    ' box is a form that keeps its text in the private field msgbox_text.
    Function Dialogs(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim watcher As New Timer With {.Interval = 100}
        AddHandler watcher.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If open.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(Field(open, "msgbox_text")))
                        open.Close()
                    End If
                Next
            End Sub
        watcher.Start()
        Try
            action()
            Pump(300)
        Finally
            watcher.Dispose()
        End Try
        Return texts
    End Function
End Module

Module Program
    ' Runs the program as its own Sub Main does, on a thread of its own, until every form closes.
    Function StartProgram() As Threading.Thread
        Dim thread As New Threading.Thread(Sub()
                                               Call New jalriTo.My.MyApplication().Run(New String() {})
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    ' Waits for a form of the given type to be shown by the program's own thread, and for that
    ' thread to finish showing it, as a user would before clicking.
    Function OpenForm(Of T As Form)() As T
        For attempt = 1 To 100
            Dim found = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.IsHandleCreated AndAlso f.Visible)
            If found IsNot Nothing Then
                Threading.Thread.Sleep(500)
                Return found
            End If
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException(GetType(T).Name & " did not open")
    End Function
End Module
