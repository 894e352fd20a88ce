Public Class frmAskWebServiceProxy

    Private m_Settings As New IsoStoreSettings("ProxySettings.xml") 'Sparad proxyinloggning
    Private m_Crypto As New CryptoUtils 'Lösenordet sparas bara krypterat

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ' True när anrop till en https-adress, som konsolens standardvärd, går via en proxy och ingen proxyinloggning är sparad än.
    Public ReadOnly Property ShowProxyDialog() As Boolean
        Get
            Dim defaultProxy As System.Net.IWebProxy = System.Net.WebRequest.DefaultWebProxy
            If defaultProxy Is Nothing OrElse defaultProxy.IsBypassed(New Uri("https://apphost.example/")) Then
                Return False
            End If
            Return m_Settings.ReadSetting("ProxyUser").Length = 0
        End Get
    End Property

    ' Standardproxyn, med den sparade inloggningen när en sådan finns.
    Public ReadOnly Property Proxy() As System.Net.IWebProxy
        Get
            Dim defaultProxy As System.Net.IWebProxy = System.Net.WebRequest.DefaultWebProxy
            Dim strUser As String = m_Settings.ReadSetting("ProxyUser")
            If defaultProxy IsNot Nothing AndAlso strUser.Length > 0 Then
                defaultProxy.Credentials = New System.Net.NetworkCredential(strUser, m_Crypto.DecryptString(m_Settings.ReadSetting("ProxyPassword")))
            End If
            Return defaultProxy
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtUser.Text.Length = 0 Then
            MessageBox.Show("Ange användarnamn för proxyservern.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        m_Settings.WriteSetting("ProxyUser", txtUser.Text)
        m_Settings.WriteSetting("ProxyPassword", m_Crypto.EncryptString(txtPassword.Text))
        m_Settings.Flush()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
