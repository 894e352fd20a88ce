' Stand-in for a utility that the console downloads as a zip, loads and opens with the rest of
' its command line: VitecUpgrader.dll, class VitecUpgrader.frmMainApp(ByVal args As String).
' Its window shows the arguments it got, and it appends them to VitecUpgrader.log in the temp
' folder, so that a run with no window can be checked.
Public Class frmMainApp
    Inherits Form

    Public Sub New(ByVal args As String)
        MyBase.New()
        Me.Text = "VitecUpgrader"
        Dim lblArgs As New Label
        lblArgs.Name = "lblArgs"
        lblArgs.Dock = DockStyle.Fill
        lblArgs.Text = "Argument: " & args
        Me.Controls.Add(lblArgs)
        IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetTempPath(), "VitecUpgrader.log"), args & Environment.NewLine)
    End Sub

End Class
