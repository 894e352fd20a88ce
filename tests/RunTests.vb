Imports System.IO
Imports Microsoft.Win32

' Consumer.exe run as a process against the stand-in server: /z:, its failure reports, /te, and Restart.
<Collection("StandIn")>
Public Class RunTests

    Private Const CompanyKey As String = "Software\Calvavio Fastighetssystem AB"
    Private Const DebugKey As String = CompanyKey & "\Gardetia\debug"
    ''' <summary>
    ''' xUnit injects the single collection fixture shared with ConsoleTests. Tests in the StandIn
    ''' collection do not run in parallel, so the shared log and registry keys are not raced.
    ''' </summary>
    Private ReadOnly m_StandIn As StandIn
    Private ReadOnly m_ExceptionLog As String = Path.Combine(StandIn.RunFolder, "exceptions.log")
    Private ReadOnly m_MailFolder As String = Path.Combine(StandIn.RunFolder, "mail")

    Public Sub New(ByVal standIn As StandIn)
        m_StandIn = standIn
        ' The log and mail folder are shared on disk, so each test empties them first so it sees
        ' only its own output.
        File.WriteAllText(m_ExceptionLog, "")
        For Each strMail As String In Directory.GetFiles(m_MailFolder)
            File.Delete(strMail)
        Next
        ' With False, DeleteSubKeyTree does not throw when the key is absent.
        Registry.LocalMachine.DeleteSubKeyTree(DebugKey, False)
    End Sub

    Private Function Reports() As String()
        ' Each report starts with "---- " and a timestamp, so splitting on that marker gives one
        ' string per report. For example, "---- t1\nA\n---- t2\nB" gives two entries, and an empty
        ' log gives none.
        Return File.ReadAllText(m_ExceptionLog).Split(New String() {"---- "}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub Z_runs_the_utility_without_the_list_and_ends()
        Dim strLog As String = Path.Combine(Path.GetTempPath(), "VitecUpgrader.log")
        ' The temp log keeps lines from earlier runs, so a unique marker proves that the last line
        ' came from this run.
        Dim strMarker As String = Guid.NewGuid().ToString("N")

        Assert.Equal(0, StandIn.RunConsole("/q:localhost /z:VitecUpgrader.dll " & strMarker & " andra"))

        Assert.Equal(strMarker & " andra", File.ReadAllLines(strLog).Last())
        Assert.Empty(Reports())
        Assert.Null(Registry.LocalMachine.OpenSubKey(DebugKey))
    End Sub

    <Fact>
    Public Sub Failed_vitecupgrader_run_is_written_to_the_registry_and_reported_once()
        Dim strZip As String = Path.Combine(StandIn.RunFolder, "utilities45", "VitecUpgrader.zip")
        ' Without the zip the download gets 404 and the load fails. Finally restores the zip even
        ' if the run throws, so later tests still find it.
        File.Move(strZip, strZip & ".away")
        Try
            Assert.Equal(0, StandIn.RunConsole("/q:localhost /z:VitecUpgrader.dll"))
        Finally
            File.Move(strZip & ".away", strZip)
        End Try

        Using debug As RegistryKey = Registry.LocalMachine.OpenSubKey(DebugKey)
            Assert.NotEmpty(CStr(debug.GetValue("Exception message")))
            Assert.NotNull(debug.GetValue("Exception source"))
            Assert.Contains("loadWithoutGUI", CStr(debug.GetValue("Exception stack trace")))
        End Using
        Dim report As String = Assert.Single(Reports())
        Assert.Contains("Info: Fel uppstod i loadWithoutGUI, ", report)
        Assert.Contains("WebServiceMethodName: Consumer.frmMainApp.frmMainApp_Load", report)
        Assert.Empty(Directory.GetFiles(m_MailFolder))
    End Sub

    <Fact>
    Public Sub Failed_run_of_another_utility_is_tried_twice_reported_and_mailed_to_support()
        Assert.Equal(0, StandIn.RunConsole("/q:localhost /z:VitecNovaExport.dll"))

        Dim sent As String() = Reports()
        Assert.Equal(2, sent.Length)
        Assert.Contains("försöker igen om 5 minuter", sent(0))
        Assert.Contains("Fel uppstod även i andra försöket", sent(1))
        Dim mail As String = File.ReadAllText(Assert.Single(Directory.GetFiles(m_MailFolder)))
        Assert.StartsWith("To: support@helpdesk.example", mail)
        Assert.Contains("Subject: VSOC - problem att ladda verktyg", mail)
        Assert.Contains("VitecNovaExport", mail)
        ' Only a failed VitecUpgrader run writes the debug key; this utility is reported and
        ' mailed instead.
        Assert.Null(Registry.LocalMachine.OpenSubKey(DebugKey))
    End Sub

    ''' <summary>
    ''' Runs the console in test mode against strHost and reads the Status value it leaves under the
    ''' company key.
    ''' </summary>
    Private Function TestModeStatus(ByVal strHost As String) As String
        Assert.Equal(0, StandIn.RunConsole("/q:" & strHost & " /te"))
        Using company As RegistryKey = Registry.LocalMachine.OpenSubKey(CompanyKey)
            Return CStr(company.GetValue("Status"))
        End Using
    End Function

    <Fact>
    Public Sub Test_mode_writes_the_site_status_to_the_registry()
        Assert.Equal("ok", TestModeStatus("localhost"))
        ' The .invalid name never resolves, which gives dnserror. With the server stopped the name
        ' resolves but nothing answers, which gives siteerror. Finally restarts the server for the
        ' rest of the collection.
        Assert.Equal("dnserror", TestModeStatus("nohost.invalid"))
        m_StandIn.Stop()
        Try
            Assert.Equal("siteerror", TestModeStatus("localhost"))
        Finally
            m_StandIn.Start()
        End Try
    End Sub

    Private Shared Function ConsoleProcesses() As List(Of Integer)
        ' Under mono every process is named mono, so the console is found by its command line in
        ' /proc, which only exists on Linux.
        Return Process.GetProcesses().Where(Function(p) File.Exists("/proc/" & p.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("Consumer.exe")).Select(Function(p) p.Id).ToList()
    End Function

    <Fact>
    Public Sub Restart_starts_a_new_console()
        Dim before As List(Of Integer) = ConsoleProcesses()

        VSOCmisc.Restart()

        Dim started As New List(Of Integer)
        ' Polls up to 100 times at 100 ms intervals, that is about 10 seconds, for a Consumer.exe
        ' process that was not running before.
        For i As Integer = 1 To 100
            started = ConsoleProcesses().Except(before).ToList()
            If started.Count > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim id As Integer = Assert.Single(started)
        ' Kills the new console so it does not outlive the test.
        Process.GetProcessById(id).Kill()
    End Sub

End Class
