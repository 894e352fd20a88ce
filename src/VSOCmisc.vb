Imports System
Imports System.Diagnostics
Imports System.Windows.Forms

Public Class VSOCmisc

    ''' <summary>
    ''' Starts a new instance from the executing assembly's file path; this process keeps running.
    ''' </summary>
    Public Shared Sub Restart()
        Dim MyProc As New Process
        Dim strPath As String = System.Reflection.Assembly.GetExecutingAssembly.Location
        MyProc.StartInfo.FileName = strPath
        MyProc.StartInfo.Arguments = ""
        MyProc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        MyProc.Start()
    End Sub

End Class
