Imports Microsoft.Win32
Imports System.IO

Namespace Rules
Public Module Common

    ''' <summary>
    ''' A dotted version string ("1.2.3.4") as stored in the registry, the databases and the web
    ''' service, to a Version. Missing or empty parts count as 0.
    ''' </summary>
    Public Function VersionStringToVersion(ByVal s As String) As Version
        Dim parts() As String = (s & String.Empty).Split("."c)
        Dim numbers(3) As Integer
        For i As Integer = 0 To Math.Min(parts.Length, 4) - 1
            If parts(i).Trim.Length > 0 Then numbers(i) = CInt(parts(i))
        Next
        Return New Version(numbers(0), numbers(1), numbers(2), numbers(3))
    End Function

    ''' <summary>
    ''' Records an installed DLL entity under SOFTWARE\x-PLAN\WelleVel\Library\[parent\]name, where
    ''' Rules.Options.Librarys and the installed entities page read it back.
    ''' </summary>
    Public Sub Register(ByVal entityName As String, ByVal entityNameParent As String, ByVal description As String, ByVal version As String, ByVal code As String)
        Dim keyName As String = "SOFTWARE\x-PLAN\WelleVel\Library\"
        If entityNameParent <> String.Empty Then keyName &= entityNameParent & "\"
        Using RK As RegistryKey = Registry.LocalMachine.CreateSubKey(keyName & entityName)
            RK.SetValue("Description", description)
            RK.SetValue("Version", version)
            RK.SetValue("License", code)
        End Using
    End Sub

    ''' <summary>
    ''' Creates Recovery\yyyyMMdd_HHmmss beside the program with what RecoveryPoint restores:
    ''' Client\ (WelleVel.exe, WelleVel_SDK.dll, Library\, rk.xml) and Server\ (Common\, Empty\, Data\),
    ''' each as the installation type holds it.
    ''' </summary>
    Public Sub RecoveryPointCreate()
        Dim point As New DirectoryInfo(Path.Combine(Path.Combine(My.Application.Info.DirectoryPath, "Recovery"), Now.ToString("yyyyMMdd_HHmmss")))

        If Options.Update = Options.UpdateType.Client Or Options.Update = Options.UpdateType.Both Then
            Dim dirClient As DirectoryInfo = point.CreateSubdirectory("Client")
            Dim dir As String = Options.WelleVel_DirectoryPath
            xPlanToolkit.IO.Directory.Copy(Path.Combine(dir, "Library"), Path.Combine(dirClient.FullName, "Library"), True)
            File.Copy(Path.Combine(dir, "WelleVel.exe"), Path.Combine(dirClient.FullName, "WelleVel.exe"), True)
            File.Copy(Path.Combine(dir, "WelleVel_SDK.dll"), Path.Combine(dirClient.FullName, "WelleVel_SDK.dll"), True)
            Options.SaveLibrarys(dirClient)
        End If

        If Options.Update = Options.UpdateType.Server Or Options.Update = Options.UpdateType.Both Then
            Dim dirServer As DirectoryInfo = point.CreateSubdirectory("Server")
            For Each folder As String In New String() {"Common", "Empty", "Data"}
                xPlanToolkit.IO.Directory.Copy(Path.Combine(Options.ServerPath, folder), Path.Combine(dirServer.FullName, folder), True)
            Next
        End If
    End Sub

End Module
End Namespace
