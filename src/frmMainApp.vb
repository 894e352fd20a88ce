Imports System.Security.Principal
Imports Microsoft.Win32

Public Class frmMainApp

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(frmMainApp)
    End Sub
    Public Sub New()
        MyBase.New()

        ' The args vil contain all arguments passed.
        Dim Args As String() = Environment.GetCommandLineArgs
        Dim strArgs As String
        Dim i As Integer = 0

        If Args.GetUpperBound(0) > 0 Then
            For Each strArgs In Args
                Select Case Strings.Left(strArgs.ToLower, 3)
                    Case "/q:"
                        m_Url = Strings.Right(strArgs, strArgs.Length - 3)
                    Case "/z:"
                        m_Utility = Strings.Right(strArgs, strArgs.Length - 3)
                    Case "/te" 'Starta i testläge
                        m_bolTest = True
                    Case Else
                        If i <> 0 Then 'Hoppa över första
                            'Plocka ihop Argumenten till en sträng
                            m_Args &= strArgs & " "
                        End If

                End Select
                i += 1
            Next
            m_Args = m_Args.TrimEnd() 'Trimma eventuellt mellanslag till slut
        End If

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Code"

    Public Declare Function GetSystemMetrics Lib "User32" (ByVal nIndex As Short) As Short

    ' This function handles command line arguments, connects to server
    ' and populates the frmMainApp with available utilities.
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim strLocation As String = "" 'Absolute adress  of the dll in the server
        Dim infoStr As String() = New String(1) {}
        Dim strUtilityName As String = ""
        If lstUtils.SelectedItems.Count > 0 Then
            Try
                infoStr = CStr(lstUtils.SelectedItems(0).Tag).Split(CType(vbTab, Char()), 2)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            strLocation = infoStr(1)
            strUtilityName = lstUtils.SelectedItems(0).SubItems(2).Text
            strUtilityName = strUtilityName.Replace(".dll", "")
        Else
            Return 'Utan vald rad vore sökvägen nedan "\.zip", och DownloadUtility skulle radera hela enhetens rot
        End If

        Dim strSourceDir As String = strLocation.Replace(".dll", ".zip")
        Dim strDestinationDir As String = IO.Path.Combine(m_TempPath, strUtilityName & "\" & strUtilityName & ".zip")
        DownloadUtility(strSourceDir, strDestinationDir)
        strLocation = strDestinationDir.Replace(".zip", ".dll")

        Dim formType As Type
        Try
            'Try to load assembly
            Dim formAssembly As Reflection.Assembly = System.Reflection.Assembly.LoadFrom(strLocation)
            'Loads form from populated assembly.
            'Constructor for new form should contain arguments.
            formType = formAssembly.GetType(strUtilityName & ".frmMainApp")

            Dim objInstance As Object
            Dim obj As Object() = New Object(0) {}
            'Pass arguments to new form object.
            obj(0) = m_Args
            objInstance = Activator.CreateInstance(formType, obj)

            Dim frmUtility As Form = _
            DirectCast(objInstance, Form)

            frmUtility.Owner = Me
            frmUtility.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Initialization Code"

    Private m_Args As String = "" 'Rest of args, passed to utility dll.
    Private m_Url As String = "" 'Base url for web service.
    Private m_Utility As String = "" 'Name for util, used to avoid gui in new vush smart client
    Private m_Utilities As Object 'Array of name created by web service.
    Private m_BaseUrl As String 'Url to server
    Private m_TempPath As String
    Private m_bolTest As Boolean = False 'Testläge

    'Form Event handling begin.


    Private Sub frmMainApp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Not m_Utility.Length = 0 Then
            Me.Visible = True
        Else
            Me.Visible = True
        End If
    End Sub

    Private Sub frmMainApp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim UtilService As New localhost.UtilService ' Webservice Proxy    
        Dim CalvavioCredentials As New System.Net.CredentialCache
        Dim obj(0) As Object
        Dim strArgs(1) As String
        Dim ListItem As ListViewItem
        Dim U As localhost.Utility
        Dim VerticalScrollHeight As Short

        ' Bestäm katalog där nya filer hämtas innan de kopieras till sluthemmet.
        m_TempPath = IO.Path.Combine(System.IO.Path.GetTempPath(), "CalvavioApplicationsUpgrade")
        Try
            If IO.Directory.Exists(m_TempPath) Then
                IO.Directory.Delete(m_TempPath, True)
            End If
        Catch
        End Try

        ' Kontrollera att Windows Vista kör med administrativa rättigheter eftersom vi uppdaterar en hel del viktiga filer och
        ' skriver till Windows\System32 katalogen
        Dim ver As OperatingSystem = System.Environment.OSVersion
        If ver.Version.Major >= 6 Then
            Dim prin As WindowsPrincipal
            Dim id As WindowsIdentity
            Dim bIsAdmin As Boolean

            id = WindowsIdentity.GetCurrent
            prin = New WindowsPrincipal(id)
            bIsAdmin = prin.IsInRole(WindowsBuiltInRole.Administrator)
            If Not bIsAdmin Then
                Dim msg As String
                msg = "För att Gardetia ska fungera krävs det att man kör med Administratörs rättigheter. " + _
                    "Högerklicka på Gardetia.exe och välj 'Run as administrator'. Klicka på OK för att avsluta Gardetia."
                MessageBox.Show(msg, _
                                "Windows Vista - Gardetia", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Asterisk)
                End
            End If
        End If

        ' Get hold of the proxy and the URL of the actual service.
        If m_Url.Length = 0 Then
            m_Url = "apphost.example"
        End If


        UtilService.Url = "https://" & m_Url & "/utilservice/utilservice.asmx"

        ' Ask the user for proxy information if necessary.
        Dim askWebProxy As New frmAskWebServiceProxy
        If askWebProxy.ShowProxyDialog Then
            Me.Visible = False
            askWebProxy.ShowDialog()
            Me.Visible = True
        End If
        UtilService.Proxy = askWebProxy.Proxy

        Me.Text = Me.Text & ", @ " & m_Url


        'HÄR ÖPPNAS VUSH.EXE VID OPERATION FUBAR
        If m_bolTest Then
            Dim oreg As Microsoft.Win32.RegistryKey
            Dim oreg2 As Microsoft.Win32.RegistryKey
            Dim oreg3 As Microsoft.Win32.RegistryKey
            oreg = Registry.LocalMachine.CreateSubKey("Software\Calvavio Fastighetssystem AB")
            oreg.SetValue("Status", "ok")
            oreg.Close()

            Try
                Dim objWebReq As System.Net.WebRequest
                Dim objResp As System.Net.WebResponse
                objWebReq = System.Net.WebRequest.Create("https://" & m_Url)
                objResp = objWebReq.GetResponse
                objResp.Close()
            Catch ex As Exception
                oreg2 = Registry.LocalMachine.CreateSubKey("Software\Calvavio Fastighetssystem AB")
                oreg2.SetValue("Status", "siteerror")
                oreg2.Close()
            End Try

            Try
                Dim objIPHostEntry As System.Net.IPHostEntry
                objIPHostEntry = System.Net.Dns.GetHostEntry(m_Url)
            Catch ex As Exception
                oreg3 = Registry.LocalMachine.CreateSubKey("Software\Calvavio Fastighetssystem AB")
                oreg3.SetValue("Status", "dnserror")
                oreg3.Close()
            End Try
            Me.Dispose()

            Return
        End If

        ' Om URLen vi har fått in pekar på en fil (.dll), så kör vi den enda DLLen. (Vid uppdatering.)
        '995/996. Available utilities.
        If Not m_Utility.Length = 0 Then
            ' Anropas automatisk när GO-knappen klickas
            If m_Utility.ToLower.StartsWith("vitecupgrader") Then
                ' Om det är vitecupgrader går vi igenom alla och hittar versionen som ska uppgraderas.
                Try
                    ' Fångar upp exception då /z:Name tag inte finns på registreringen
                    loadWithoutGUI(UtilService, m_Utility)
                Catch ex As Exception
                    ' Logga i registret
                    Dim oreg As Microsoft.Win32.RegistryKey
                    oreg = Registry.LocalMachine.CreateSubKey("Software\Calvavio Fastighetssystem AB\Gardetia\debug")
                    oreg.SetValue("Exception message", ex.Message)
                    oreg.SetValue("Exception source", ex.Source & "") 'Source kan vara Nothing, t.ex. under Mono när LoadFrom inte hittar filen
                    oreg.SetValue("Exception stack trace", ex.StackTrace)
                    oreg.Close()

                    SupportSubs.SendToCalvavio(ex, System.Reflection.MethodBase.GetCurrentMethod(), "Fel uppstod i loadWithoutGUI, ")
                Finally
                    Me.Dispose()
                End Try
            Else
                ' Försöka att starta webServicen
                Try
                    loadWithoutGUI(UtilService, m_Utility)
                Catch ex1 As Exception
                    ' skickar ett mail till support
                    SupportSubs.SendToCalvavio(ex1, System.Reflection.MethodBase.GetCurrentMethod(), "Fel uppstod i loadWithoutGUI, försöker igen om 5 minuter")
                    Try
                        ' Försöker legen två gången
                        loadWithoutGUI(UtilService, m_Utility)
                    Catch ex2 As Exception
                        SupportSubs.SendToCalvavio(ex2, System.Reflection.MethodBase.GetCurrentMethod(), "Fel uppstod även i andra försöket i loadWithoutGUI. Ger upp.")
                        SupportSubs.sendMailToVasterasSupport(ex1)
                    End Try
                Finally
                    Me.Dispose()
                End Try

            End If

            Return
        End If

        ' This call returns an array of name. 
        Try
            m_Utilities = UtilService.Utilities45
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Calculate the height of the vertical scroll bar in a ListView.
        ' (When the user selects the item that goes beyond the edge of the visible
        '  portion of the ListView the Width = Width - the Height of this bar.)
        VerticalScrollHeight = GetSystemMetrics(21) + 5

        ' We set up a hard coded column width for the columns to display.
        lstUtils.Columns.Add("Namn", ((lstUtils.Width - VerticalScrollHeight) \ 4), HorizontalAlignment.Left)
        lstUtils.Columns.Add("Version", ((lstUtils.Width - VerticalScrollHeight) \ 4), HorizontalAlignment.Left)
        lstUtils.Columns.Add("Filnamn", ((lstUtils.Width - VerticalScrollHeight) \ 4), HorizontalAlignment.Left)
        lstUtils.Columns.Add("Datum", ((lstUtils.Width - VerticalScrollHeight) \ 4), HorizontalAlignment.Left)

        Try
            lstUtils.Items.Clear()
            For Each U In m_Utilities
                ' In order the listview to display the version number, the name of the dll (archive), the 
                ' date of the archive we got to split the output  string.
                If Not U.ConsoleOnly Then 'Release 995.
                    ' Only add those utilities that is selected to be shown in the list, ConsoleOnly = false.
                    ListItem = lstUtils.Items.Add(U.Name)
                    ListItem.SubItems.Add(U.Version)
                    ListItem.SubItems.Add(U.FileName) '995 - 3:rd subitem is .dll name.
                    ListItem.SubItems.Add(U.LastWriteTime.ToShortDateString & " " & U.LastWriteTime.ToShortTimeString)
                    ListItem.Tag = U.Description & vbTab & "https://" & m_Url & "/utilservice/utilities45/" & U.URL
                End If
            Next
            If lstUtils.Items.Count > 0 Then
                lstUtils.Items(0).Selected = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub loadWithoutGUI(ByVal UtilService As localhost.UtilService, ByVal utilityName As String)
        Dim Util As localhost.Utility
        Dim strLocation As String
        Dim obj As Object = Nothing
        Dim Args As Object() = New Object(0) {}
        Dim formType As Type
        Dim strUtilityName As String

        Dim AllUtilities As localhost.Utility() = UtilService.Utilities45

        ' Kontrollera vilken vi ska uppgradera. (Versionen är en hidden tag.
        ' Kanske bäst att stoppa in i lite informationstext?)
        For Each Util In AllUtilities
            If utilityName.ToUpper = Util.FileName.ToUpper Then
                ' Om man kör med  ?q= /z:NAME so måste vi kolla så det är rätt version
                ' och inte hämta för hög version
                If Util.Name.ToLower.StartsWith("vitecupgrader 1.1") Then
                    Continue For
                End If

                strLocation = "https://" & m_Url & "/utilservice/utilities45/" & Util.URL
                strUtilityName = Util.FileName
                strUtilityName = strUtilityName.Replace(".dll", "")

                Dim strSourceDir As String = strLocation.Replace(".dll", ".zip")
                Dim strDestinationDir As String = IO.Path.Combine(m_TempPath, strUtilityName & "\" & strUtilityName & ".zip")
                DownloadUtility(strSourceDir, strDestinationDir)
                strLocation = strDestinationDir.Replace(".zip", ".dll")

                If strUtilityName.ToLower = "vitecnovaexport" OrElse strUtilityName.ToLower = "vitecupgrader" Then
                    'Try to load assembly
                    Dim formAssembly As Reflection.Assembly = System.Reflection.Assembly.LoadFrom(strLocation)

                    'Loads form from populated assembly.
                    'Constructor for new form should contain arguments.
                    If formAssembly IsNot Nothing Then
                        formType = formAssembly.GetType(strUtilityName & ".frmMainApp")
                    Else
                        Throw New Exception("formAssembly is nothing. StrLocation=" & strLocation)
                    End If

                    'Pass arguments to new form object.
                    Args(0) = m_Args
                    If formType IsNot Nothing Then
                        obj = Activator.CreateInstance(formType, Args)
                    Else
                        Throw New Exception("formType is nothing strUtilityName=" & strUtilityName)
                    End If


                    Dim frmUtility As Form = _
                    DirectCast(obj, Form)

                    frmUtility.Owner = Me
                    frmUtility.Show()

                    'Skriv DialogResult som fuBar sätter beroende på Utlility
                    If frmUtility.DialogResult = DialogResult.Abort Then
                        Me.Dispose()
                        Return
                    Else
                        Exit For
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub mnuArkivAvsluta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArkivAvsluta.Click
        Me.Dispose()
    End Sub
    Private Sub lstUtils_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUtils.SelectedIndexChanged
        'Store and split up the toolti tip information.
        Dim infoStr As String() = New String(1) {}
        If lstUtils.SelectedItems.Count > 0 Then
            Try
                infoStr = CStr(lstUtils.SelectedItems(0).Tag).Split(CType(vbTab, Char()), 2)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            txtDescr.Text = infoStr(0)
        End If
    End Sub

    Private Sub lstUtils_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstUtils.DoubleClick
        btnStart_Click(sender, e)
    End Sub

    'End Initialization Code

    Public Function DownloadUtility(ByVal adress As String, ByVal fileName As String) As String
        Dim strPath As String = IO.Path.GetDirectoryName(fileName)
        Try
            ' Försökta ta bort den tmp-katalog om den redan finns kvar från förra körningen.
            If IO.Directory.Exists(strPath) Then
                IO.Directory.Delete(strPath, True)
            End If
            IO.Directory.CreateDirectory(strPath)

            Dim request As New System.Net.WebClient
            request.DownloadFile(adress, fileName)

            ' .NET 4.5 introduces a single ZipFile class to create and read zipped archives. 
            ' As another alternative,  use the System.IO.Compression.ZipFile.ExtractToDirectory(String, String) method 
            ' to extract the entire contents of a zipped archive to the file system.
            System.IO.Compression.ZipFile.ExtractToDirectory(fileName, strPath)
        Catch
        End Try
        Return strPath
    End Function

#End Region

End Class
