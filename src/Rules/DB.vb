Imports System.Data.Common

Namespace Rules
Public Module DB

    ''' <summary>
    ''' The database's version, "Major.Minor.Build.Revision", from the VersionMajor … VersionRevision
    ''' rows of its Settings table; a missing row counts as 0.
    ''' </summary>
    Public Function VersionString(ByVal type As DataAccess.ConnectionType, ByVal fileName As String) As String
        Dim values As New Dictionary(Of String, String)
        Using con As DbConnection = DataAccess.Open(type, fileName), cmd As DbCommand = con.CreateCommand()
            cmd.CommandText = "SELECT SettingsName, SettingsValue FROM Settings"
            Using reader As DbDataReader = cmd.ExecuteReader()
                While reader.Read()
                    values(CStr(reader(0))) = CStr(reader(1))
                End While
            End Using
        End Using
        Dim parts As New List(Of String)
        For Each name As String In New String() {"VersionMajor", "VersionMinor", "VersionBuild", "VersionRevision"}
            parts.Add(If(values.ContainsKey(name), values(name), "0"))
        Next
        Return String.Join(".", parts.ToArray())
    End Function

    ''' <summary>Writes one Settings row in the open transaction of cmdCon.</summary>
    Public Sub SetSetting(ByVal name As String, ByVal value As Object, ByVal cmdCon As DataAccess.CommandConnection)
        DataAccess.cmdCommand("UPDATE Settings SET SettingsValue = @p0 WHERE SettingsName = @p1", cmdCon, CStr(value), name)
    End Sub

    ''' <summary>Grants the administrator the new entity in Setting.mdb (table AdminPermission).</summary>
    Public Sub SetSettingAdminPermission(ByVal entityName As String)
        Dim cmdCon As New DataAccess.CommandConnection(DataAccess.ConnectionType.Setting, String.Empty)
        Try
            DataAccess.cmdCommand("INSERT INTO AdminPermission (EntityName) VALUES (@p0)", cmdCon, entityName)
            cmdCon.Transaction.Commit()
        Catch
            cmdCon.Transaction.Rollback()
            Throw
        Finally
            cmdCon.Connection.Close()
        End Try
    End Sub

End Module
End Namespace
