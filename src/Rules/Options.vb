Imports Microsoft.Win32
Imports VellaTix.Data.Setting
Imports System.IO
Imports xPlanToolkit.Windows.Form
Imports System.Security.Cryptography
Imports System.Text

Namespace Rules
''' <summary>
''' Every setting is kept as a registry value under HKEY_LOCAL_MACHINE and nothing is cached. Each
''' property read or write opens the key again, so changes made by other processes are seen at once.
''' </summary>
Public Module Options

#Region "UsernamePassword"

    Public Property Username() As String
        Get
            ' The key is opened writable because, on first use, it is created and an empty
            ' Username is stored in it. Later reads then find the value present.
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Update", True)
            If IsNothing(RK_Client) Then
                RK_Client = Registry.LocalMachine.CreateSubKey("SOFTWARE\x-PLAN\WelleVel Update")
                RK_Client.SetValue("Username", String.Empty)
            End If
            Return CStr(RK_Client.GetValue("Username"))
        End Get
        Set(ByVal value As String)
            ' The setter only creates the key when it is missing and stores no defaults; it then
            ' overwrites Username.
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Update", True)
            If IsNothing(RK_Client) Then
                RK_Client = Registry.LocalMachine.CreateSubKey("SOFTWARE\x-PLAN\WelleVel Update")
            End If
            RK_Client.SetValue("Username", value)
        End Set
    End Property

    Public Property Password() As String
        Get
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Update", True)
            If IsNothing(RK_Client) Then
                RK_Client = Registry.LocalMachine.CreateSubKey("SOFTWARE\x-PLAN\WelleVel Update")
                ' The seeded value is a String, not a Byte array, so on first use the getter below
                ' takes the clear-text branch.
                RK_Client.SetValue("Password", String.Empty)
            End If
            ' Kept encrypted for the Windows user who saved it; a password saved in clear text before is read as it is.
            Dim value As Object = RK_Client.GetValue("Password")
            ' The UTF-8 decoding here must match the encoding used in the setter. Both calls pass
            ' Nothing as the extra entropy, so neither side adds any.
            If TypeOf value Is Byte() Then Return Encoding.UTF8.GetString(ProtectedData.Unprotect(value, Nothing, DataProtectionScope.CurrentUser))
            Return CStr(value)
        End Get
        Set(ByVal value As String)
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Update", True)
            If IsNothing(RK_Client) Then
                RK_Client = Registry.LocalMachine.CreateSubKey("SOFTWARE\x-PLAN\WelleVel Update")
            End If
            ' The password is stored as a binary value. Because the scope is CurrentUser, a
            ' different Windows account reading it gets a CryptographicException from Unprotect.
            RK_Client.SetValue("Password", ProtectedData.Protect(Encoding.UTF8.GetBytes(value), Nothing, DataProtectionScope.CurrentUser))
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The numbering lets Update build its result by adding 1 for a client part and 2 for a server
    ''' part to None.
    ''' </summary>
    Public Enum UpdateType As Int16
        None = -1
        Client = 0
        Server
        Both
    End Enum
    ''' <summary>
    ''' The result comes from which paths are configured. With only the directory path set it is -1
    ''' + 1 = 0 (Client); with only the server path, -1 + 2 = 1 (Server); with both, -1 + 3 = 2
    ''' (Both); with neither, it stays None.
    ''' </summary>
    Public Function Update() As UpdateType
        Try
            Update = UpdateType.None
            If (WelleVel_DirectoryPath.Length > 0) Then Update += 1
            If (ServerPath.Length > 0) Then Update += 2
        Catch ex As Exception
            ' If either path reads back as Nothing, for example when the key exists without the
            ' value, the Length call throws and the result falls back to None.
            Update = UpdateType.None
        End Try

    End Function

#Region "PropertyVellaTix"

    Public Property WelleVel_DirectoryPath() As String
        Get
            Dim path As String = String.Empty
            ' Unlike the update settings, this key is never created here. A missing key reads as
            ' an empty string, and a write to it is silently dropped.
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel", True)
            If Not IsNothing(RK_Client) Then
                path = CStr(RK_Client.GetValue("DirectoryPath"))
            End If
            Return path
        End Get
        Set(ByVal value As String)
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel", True)
            If Not IsNothing(RK_Client) Then
                RK_Client.SetValue("DirectoryPath", value)
            End If
        End Set
    End Property

    Public Property ServerPath() As String
        Get
            Dim path As String = String.Empty
            ' The server key follows the same rule: an empty string when the key is missing, and
            ' no write in that case. Update then counts no server part.
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Server", True)
            If Not IsNothing(RK_Client) Then
                path = CStr(RK_Client.GetValue("ServerPath"))
            End If
            Return path
        End Get
        Set(ByVal value As String)
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Server", True)
            If Not IsNothing(RK_Client) Then
                RK_Client.SetValue("ServerPath", value)
            End If
        End Set
    End Property

#End Region

#Region "Update Options"

    Public Property CheckOnLoad() As Boolean
        Get
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Update", True)
            If IsNothing(RK_Client) Then
                ' Created on first read, with CheckOnLoad seeded to False.
                RK_Client = Registry.LocalMachine.CreateSubKey("SOFTWARE\x-PLAN\WelleVel Update")
                RK_Client.SetValue("CheckOnLoad", False)
            End If
            ' SetValue stores a Boolean as its text form, and CBool turns "True" or "False" back
            ' into the flag. A missing value converts to False.
            Return CBool(RK_Client.GetValue("CheckOnLoad"))
        End Get
        Set(ByVal value As Boolean)
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Update", True)
            If IsNothing(RK_Client) Then
                RK_Client = Registry.LocalMachine.CreateSubKey("SOFTWARE\x-PLAN\WelleVel Update")
            End If
            RK_Client.SetValue("CheckOnLoad", value)
        End Set
    End Property

#End Region

#Region "Library"

    ''' <summary>
    ''' Collects every key below the library root, depth first, with each parent placed ahead of its
    ''' children. The root itself is not included.
    ''' </summary>
    Public Function Librarys() As List(Of RegistryKey)
        Try
            Dim list As New List(Of RegistryKey)
            ' If the root key is missing, this is Nothing and GetSubKeyNames throws, so the catch
            ' returns an empty list.
            Dim root As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel\Library", True)
            For Each Subkey_name As String In root.GetSubKeyNames
                ' Child keys are opened without write access. The keys in the returned list are
                ' left open for the caller to read.
                LibrarysRecursive(list, root.OpenSubKey(Subkey_name))
            Next
            Return list
        Catch ex As Exception
            Return New List(Of RegistryKey)
        End Try
    End Function

    ''' <summary>
    ''' Adds the key before walking into its subkeys. Any exception is swallowed here, so a failure
    ''' stops only that branch; entries already added remain and the caller moves on to the next
    ''' sibling.
    ''' </summary>
    Private Sub LibrarysRecursive(ByRef list As List(Of RegistryKey), ByVal rk As RegistryKey)
        Try
            list.Add(rk)
            For Each Subkey_name As String In rk.GetSubKeyNames
                LibrarysRecursive(list, rk.OpenSubKey(Subkey_name))
            Next
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Backup Restore"

    ''' <summary>
    ''' Writes each library key's full name and its Version value to rk.xml in the given directory,
    ''' so that LoadLibrarys can restore them later.
    ''' </summary>
    Public Sub SaveLibrarys(ByVal D_Client As DirectoryInfo)
        Try
            Dim DT As New RegisterKeyDataTable
            For Each RK As RegistryKey In Librarys()
                Dim ROW As RegisterKeyRow = DT.NewRow
                ' RK.Name is the full path starting with HKEY_LOCAL_MACHINE. That is the form
                ' Registry.SetValue expects when the file is loaded back.
                ROW.Name = RK.Name
                ROW.Version = RK.GetValue("Version")
                DT.Rows.Add(ROW)
            Next
            DT.WriteXml(IO.Path.Combine(D_Client.FullName, "rk.xml"))
        Catch ex As Exception
            ' Failures are shown to the user in a dialog and are not rethrown, so callers cannot
            ' tell whether the file was written.
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restores, one row at a time, the Version values saved by SaveLibrarys.
    ''' </summary>
    Public Sub LoadLibrarys(ByVal D_Client As DirectoryInfo)
        Try
            Dim DT As New Data.Setting.RegisterKeyDataTable
            Dim F_Rkxml As New FileInfo(IO.Path.Combine(D_Client.FullName, "rk.xml"))
            If Not F_Rkxml.Exists Then
                ' A missing file is turned into an exception so that it reaches the same dialog as
                ' read errors.
                Throw New Exception("File rk non presente")
            End If
            DT.ReadXml(F_Rkxml.FullName)
            For Each Ro As RegisterKeyRow In DT.Rows
                ' Registry.SetValue creates the key if it no longer exists, so keys removed since
                ' the backup come back with their saved version. Keys added since the backup are
                ' left untouched.
                Registry.SetValue(Ro.Name, "Version", Ro.Version)
            Next
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region

#Region "Reboot"


    ''' <summary>
    ''' Both version properties follow the same rules as the directory path: an empty string when
    ''' the main key is missing, and writes ignored in that case.
    ''' </summary>
    Public Property WelleVel_Version() As String
        Get
            Dim version As String = String.Empty
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel", True)
            If Not IsNothing(RK_Client) Then
                version = CStr(RK_Client.GetValue("WelleVel_Version"))
            End If
            Return version
        End Get
        Set(ByVal value As String)
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel", True)
            If Not IsNothing(RK_Client) Then
                RK_Client.SetValue("WelleVel_Version", value)
            End If
        End Set
    End Property

    Public Property WelleVel_SDK_Version() As String
        Get
            Dim version As String = String.Empty
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel", True)
            If Not IsNothing(RK_Client) Then
                version = CStr(RK_Client.GetValue("WelleVel_SDK_Version"))
            End If
            Return version
        End Get
        Set(ByVal value As String)
            Dim RK_Client As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel", True)
            If Not IsNothing(RK_Client) Then
                RK_Client.SetValue("WelleVel_SDK_Version", value)
            End If
        End Set
    End Property

#End Region

End Module
End Namespace
