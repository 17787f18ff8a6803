Imports System.Drawing
Imports jalriTo

' The program as its own Sub Main runs it, on a thread of its own: no other form may be open,
' since the start picks any open form as the next main form.
Public Class ProgramTests

    <Fact>
    Public Sub MultiPlayerOpensAtTheSameSpotAndTheProgramKeepsRunning()
        Dim program = StartProgram()
        Dim main = OpenForm(Of Form1)()
        Dim where = CType(main.Invoke(Function() main.Location), Point)
        main.Invoke(Sub() main.Button2.PerformClick())
        Dim lobby = OpenForm(Of MultiPlayer)()
        Assert.Equal(where, CType(lobby.Invoke(Function() lobby.Location), Point))
        Assert.True(main.IsDisposed)
        Assert.True(program.IsAlive)
        lobby.Invoke(Sub() lobby.Close())
        Assert.True(program.Join(5000))
    End Sub

    <Fact>
    Public Sub SinglePlayerButtonGoesBackToForm1AndTheProgramKeepsRunning()
        Dim program = StartProgram()
        Dim main = OpenForm(Of Form1)()
        main.Invoke(Sub() main.Button2.PerformClick())
        Dim lobby = OpenForm(Of MultiPlayer)()
        lobby.Invoke(Sub() lobby.Button1.PerformClick())
        Dim back = OpenForm(Of Form1)()
        Assert.NotSame(main, back)
        Assert.True(lobby.IsDisposed)
        Assert.True(program.IsAlive)
        back.Invoke(Sub() back.Close())
        Assert.True(program.Join(5000))
    End Sub
End Class
