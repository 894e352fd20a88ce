Imports System.Net

' The proxy login dialog that frmMainApp_Load shows before it asks the service.
Public Class ProxyDialogTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the machine's default
    ''' proxy before the test replaces it; Dispose restores it for the tests that follow.
    ''' </summary>
    Private ReadOnly m_DefaultProxy As IWebProxy = WebRequest.DefaultWebProxy

    Public Sub New()
        Dim settings As New IsoStoreSettings("ProxySettings.xml")
        ' Clears any saved login so every test starts with ShowProxyDialog true behind the fake
        ' proxy.
        settings.RemoveAllSettings()
        settings.Flush()
        WebRequest.DefaultWebProxy = New WebProxy("http://proxy.invalid:3128")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = m_DefaultProxy
    End Sub

    Private Shared Function Login(ByVal strUser As String, ByVal strPassword As String, ByVal strButton As String) As frmAskWebServiceProxy
        Dim dialog As New frmAskWebServiceProxy
        ' Closing a form shown with Show disposes it, so after OK succeeds the returned dialog is
        ' already disposed.
        dialog.Show()
        dialog.Controls("txtUser").Text = strUser
        dialog.Controls("txtPassword").Text = strPassword
        CType(dialog.Controls(strButton), Button).PerformClick()
        Return dialog
    End Function

    <Fact>
    Public Sub Dialog_is_shown_only_behind_a_proxy_without_a_saved_login()
        Assert.True(New frmAskWebServiceProxy().ShowProxyDialog)

        WebRequest.DefaultWebProxy = Nothing
        Assert.False(New frmAskWebServiceProxy().ShowProxyDialog)
        WebRequest.DefaultWebProxy = New WebProxy()
        Assert.False(New frmAskWebServiceProxy().ShowProxyDialog)

        WebRequest.DefaultWebProxy = New WebProxy("http://proxy.invalid:3128")
        Login("operatör", "hemligt", "btnOK")
        ' Once ProxyUser is saved, the length check returns False even behind a proxy.
        Assert.False(New frmAskWebServiceProxy().ShowProxyDialog)
    End Sub

    <Fact>
    Public Sub Saved_login_comes_back_in_the_proxy_of_a_new_dialog()
        ' The second password, with spaces, Swedish letters and symbols, checks that encrypt and
        ' decrypt round-trip non-ASCII text. The second pass overwrites the first saved login.
        For Each strPassword As String In {"hemligt", "Lösen ord#1 åäöÅÄÖ ~§½"}
            Dim dialog As frmAskWebServiceProxy = Login("operatör", strPassword, "btnOK")
            Assert.True(dialog.IsDisposed)

            ' A fresh dialog is used, so the credentials come from what the first dialog saved,
            ' not from its fields.
            Dim credentials As NetworkCredential = CType(New frmAskWebServiceProxy().Proxy.Credentials, NetworkCredential)
            Assert.Equal("operatör", credentials.UserName)
            Assert.Equal(strPassword, credentials.Password)
        Next
    End Sub

    <Fact>
    Public Sub Ok_without_user_name_is_refused_and_the_dialog_stays_open()
        Dim dialog As frmAskWebServiceProxy = Nothing
        ' The dialog is assigned inside the lambda so the test can still inspect it after the
        ' refusal box has been closed.
        Dim boxes As List(Of String) = StandIn.CloseMessageBoxes(Sub() dialog = Login("", "hemligt", "btnOK"))

        Assert.Single(boxes)
        Assert.False(dialog.IsDisposed)
        Assert.True(dialog.Visible)
        Assert.True(New frmAskWebServiceProxy().ShowProxyDialog)
        dialog.Dispose()
    End Sub

    <Fact>
    Public Sub Cancel_saves_nothing()
        Login("operatör", "hemligt", "btnCancel").Dispose()

        Dim dialog As New frmAskWebServiceProxy
        Assert.True(dialog.ShowProxyDialog)
        ' Each test installs a new WebProxy whose Credentials start as Nothing, and Proxy sets
        ' them only when a user is saved.
        Assert.Null(dialog.Proxy.Credentials)
    End Sub

End Class
