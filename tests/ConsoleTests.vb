Imports System.IO
Imports System.Reflection

' The console window against the stand-in server: list, describe, start and close.
<Collection("StandIn")>
Public Class ConsoleTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so every test gets its own console
    ''' form, and Dispose frees it.
    ''' </summary>
    Private ReadOnly m_Console As New frmMainApp

    ' The console as /q:localhost with the rest of the command line strArgs would start it.
    Private Sub Open(ByVal strArgs As String)
        ' GetField returns Nothing if frmMainApp has no private instance field with this exact
        ' name, and SetValue then throws NullReferenceException. Renaming m_Url or m_Args breaks
        ' these tests.
        GetType(frmMainApp).GetField("m_Url", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(m_Console, "localhost")
        GetType(frmMainApp).GetField("m_Args", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(m_Console, strArgs)
        Assert.Empty(StandIn.CloseMessageBoxes(Sub() m_Console.Show()))
    End Sub

    Private ReadOnly Property List() As ListView
        Get
            ' The string indexer searches only the form's direct children, so the list must stay
            ' directly on the form and keep the name lstUtils.
            Return CType(m_Console.Controls("lstUtils"), ListView)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Console.Dispose()
    End Sub

    <Fact>
    Public Sub Lists_the_utilities_that_are_not_console_only()
        Open("")

        Assert.EndsWith(", @ localhost", m_Console.Text)
        Assert.Equal({"Namn", "Version", "Filnamn", "Datum"}, List.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        ' The rows follow the catalogue order. Vitec Nova export is listed even though its start
        ' fails for lack of a zip.
        Assert.Equal({"VitecUpgrader 1.1", "VitecUpgrader 1.0", "Vitec Nova export"}, List.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal({"1.0.0", "VitecUpgrader.dll"}, {List.Items(1).SubItems(1).Text, List.Items(1).SubItems(2).Text})
        Dim zipTime As Date = File.GetLastWriteTime(Path.Combine(StandIn.RunFolder, "utilities45", "VitecUpgrader.zip"))
        ' The date column is formatted with the current culture's short date and time, so the
        ' expected text is built the same way rather than written out.
        Assert.Equal(zipTime.ToShortDateString & " " & zipTime.ToShortTimeString, List.Items(1).SubItems(3).Text)
        Assert.True(List.Items(0).Selected)
    End Sub

    <Fact>
    Public Sub Selecting_a_row_shows_its_description()
        Open("")

        List.Items(1).Selected = True

        Assert.Equal("Uppgraderar Gardetia. Visar argumenten den fick.", m_Console.Controls("txtDescr").Text)
    End Sub

    <Fact>
    Public Sub Start_opens_the_utility_with_the_rest_of_the_command_line()
        Open("extra1 extra2")
        List.Items(1).Selected = True

        CType(m_Console.Controls("btnStart"), Button).PerformClick()

        ' The started utility must be owned by the console and be its only owned form.
        Dim utility As Form = Assert.Single(m_Console.OwnedForms)
        Assert.Equal("VitecUpgrader.frmMainApp", utility.GetType().FullName)
        Assert.True(utility.Visible)
        Assert.Equal("Argument: extra1 extra2", utility.Controls("lblArgs").Text)
    End Sub

    <Fact>
    Public Sub Starting_a_utility_whose_zip_is_missing_reports_it_and_goes_on()
        Open("")
        List.Items(2).Selected = True

        ' The start fails while a message box is open; the helper closes that box so PerformClick
        ' can return.
        Dim boxes As List(Of String) = StandIn.CloseMessageBoxes(Sub() CType(m_Console.Controls("btnStart"), Button).PerformClick())

        Assert.Single(boxes)
        Assert.Empty(m_Console.OwnedForms)
        Assert.False(m_Console.IsDisposed)
    End Sub

    <Fact>
    Public Sub Arkiv_Avsluta_closes_the_console()
        Open("")

        ' Indexes by position: first top-level menu, first item. Reordering the menu changes which
        ' command this clicks.
        m_Console.Menu.MenuItems(0).MenuItems(0).PerformClick()

        Assert.True(m_Console.IsDisposed)
    End Sub

End Class
