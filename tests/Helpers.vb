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
        Dim thread As New Threading.Thread(Sub() Call New jalriTo.My.MyApplication().Run(New String() {}))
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

' The stand-in server, started in this process for the run; players are told apart by their
' loopback address.
Module LocalServer
    Private listener As Net.HttpListener
    ' The lobby's own address, and the second seat's.
    Public Const Player As String = "127.0.0.1"
    Public Const Opponent As String = "127.0.0.2"

    Sub EnsureServer()
        If listener Is Nothing Then listener = BlackJackServer.Server.Start()
    End Sub

    Sub StopServer()
        listener.Close()
        listener = Nothing
    End Sub

    Function RoomPath(name As String) As String
        Return "game/BlackJack/room/" & name & "/"
    End Function

    ' Sends one HTTP/1.0 request from the given loopback address: a GET, or a POST of action.
    Function Send(from As String, path As String, Optional action As String = Nothing) As String
        Using client As New Net.Sockets.TcpClient(New Net.IPEndPoint(Net.IPAddress.Parse(from), 0))
            client.Connect("127.0.0.1", 8087)
            Dim body = If(action Is Nothing, "", "action=" & action)
            Dim head = If(action Is Nothing, "GET", "POST") & " /" & path & " HTTP/1.0" & vbCrLf &
                "Host: 127.0.0.1:8087" & vbCrLf & "Content-Type: application/x-www-form-urlencoded" & vbCrLf &
                "Content-Length: " & body.Length & vbCrLf & vbCrLf
            Dim stream = client.GetStream()
            Dim bytes = Text.Encoding.ASCII.GetBytes(head & body)
            stream.Write(bytes, 0, bytes.Length)
            Dim reply = New IO.StreamReader(stream).ReadToEnd()
            Return reply.Substring(reply.IndexOf(vbCrLf & vbCrLf) + 4)
        End Using
    End Function
End Module
