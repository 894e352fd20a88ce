Imports System.IO
Imports System.Net
Imports System.Reflection

' Starts the stand-in server of stubs/ for the tests that talk to it, and stops it after them.
Public Class StandIn
    Implements IDisposable

    ''' <summary>
    ''' Walks up from the output folder to the first folder holding stubs/catalogue.xml. At the file
    ''' system root, GetDirectoryName gives Nothing and Path.Combine throws ArgumentNullException.
    ''' </summary>
    Public Shared ReadOnly Root As String = FindRoot(AppDomain.CurrentDomain.BaseDirectory)
    Public Shared ReadOnly RunFolder As String = Path.Combine(Root, "stubs", "run")
    Private m_Server As Process

    Public Sub New()
        ' xUnit makes one instance for the whole StandIn collection and disposes it after the
        ' collection's last test.
        Start()
    End Sub

    Public Sub Start()
        Dim server As String = Path.Combine(Root, "stubs", "StandInServer", "bin", "Debug", "net48", "StandInServer.exe")
        ' exec replaces the shell with mono, so m_Server is the server process itself and Stop's
        ' Kill ends it. Output is appended to server.log in the run folder.
        m_Server = Process.Start(New ProcessStartInfo("/bin/sh", String.Format("-c ""exec mono '{0}' '{1}' '{2}' >>'{2}/server.log' 2>&1""", server, Path.Combine(Root, "stubs", "catalogue.xml"), RunFolder)) With {.UseShellExecute = False})
        ' Polls the site root up to 100 times at 100 ms intervals, about 10 seconds, since the
        ' listener takes a moment to start; connection failures arrive as WebException.
        For i As Integer = 1 To 100
            Try
                WebRequest.Create("https://localhost/").GetResponse().Close()
                Return
            Catch ex As WebException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New InvalidOperationException("The stand-in server did not answer on https://localhost/")
    End Sub

    Public Sub [Stop]()
        If Not m_Server.HasExited Then m_Server.Kill()
        ' Waits until the process has really ended before Start may launch a new server on the
        ' same port.
        m_Server.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub

    Private Shared Function FindRoot(ByVal strDir As String) As String
        Do Until File.Exists(Path.Combine(strDir, "stubs", "catalogue.xml"))
            strDir = Path.GetDirectoryName(strDir)
        Loop
        Return strDir
    End Function

    ' Runs the tests' copy of Consumer.exe as the program runs, and gives its exit code.
    Public Shared Function RunConsole(ByVal strArgs As String) As Integer
        Dim strExe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Consumer.exe")
        ' Waits up to 180000 ms, that is 3 minutes, then kills the run and throws, so a hung
        ' console fails the test instead of blocking it.
        Using console As Process = Process.Start(New ProcessStartInfo("mono", """" & strExe & """ " & strArgs) With {.UseShellExecute = False})
            If Not console.WaitForExit(180000) Then
                console.Kill()
                Throw New TimeoutException("Consumer.exe " & strArgs & " did not end")
            End If
            Return console.ExitCode
        End Using
    End Function

    ' Runs action and closes each message box that it opens; gives their texts.
    Public Shared Function CloseMessageBoxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        ' Forms already open before the action are excluded so the test's own windows are never
        ' closed.
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        ' A Windows Forms timer ticks on the UI thread, every 200 ms, only while messages are
        ' pumped, such as inside a message box's modal loop started by the action.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       ' ToList takes a snapshot because closing a box changes
                                       ' Application.OpenForms during the loop.
                                       For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) Not known.Contains(f) AndAlso f.GetType().Name = "MessageBoxForm").ToList()
                                           ' The recorded text is the box's control texts joined
                                           ' by spaces, followed by its caption.
                                           texts.Add(String.Join(" ", box.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " & box.Text)
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            ' The action runs synchronously. The Using ends the timer when it returns, so boxes
            ' opened later are not closed.
            action()
        End Using
        Return texts
    End Function

End Class

''' <summary>
''' The name StandIn ties this fixture to the Collection attributes on ConsoleTests and RunTests.
''' </summary>
<CollectionDefinition("StandIn")>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandIn)
End Class
