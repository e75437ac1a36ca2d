Imports System.Data.Common
Imports System.IO

Namespace Rules
Public Module DataAccess

    ''' <summary>Which WelleVel Server database a command goes to.</summary>
    Public Enum ConnectionType
        Archive
        Common
        Setting
    End Enum

    ''' <summary>An open connection to one database, with a transaction begun on it.</summary>
    Public Class CommandConnection
        Public Connection As DbConnection
        Public Transaction As DbTransaction

        Public Sub New(ByVal type As ConnectionType, ByVal fileName As String, Optional ByVal archiveName As String = "")
            Connection = Open(type, fileName, archiveName)
            Transaction = Connection.BeginTransaction()
        End Sub
    End Class

    ''' <summary>
    ''' Opens ServerPath\Common\fileName (Common), ServerPath\Common\Setting.mdb (Setting),
    ''' ServerPath\Data\archiveName\fileName (Archive with a name) or ServerPath\Empty\fileName
    ''' (Archive without one), through the provider and connection string of the settings.
    ''' </summary>
    Public Function Open(ByVal type As ConnectionType, ByVal fileName As String, Optional ByVal archiveName As String = "") As DbConnection
        Dim file As String
        Select Case type
            Case ConnectionType.Common
                file = Path.Combine(Path.Combine(Options.ServerPath, "Common"), fileName)
            Case ConnectionType.Setting
                file = Path.Combine(Path.Combine(Options.ServerPath, "Common"), "Setting.mdb")
            Case Else
                If archiveName = String.Empty Then
                    file = Path.Combine(Path.Combine(Options.ServerPath, "Empty"), fileName)
                Else
                    file = Path.Combine(Path.Combine(Path.Combine(Options.ServerPath, "Data"), archiveName), fileName)
                End If
        End Select
        Dim con As DbConnection = DbProviderFactories.GetFactory(My.Settings.DbProvider).CreateConnection()
        con.ConnectionString = String.Format(My.Settings.DbConnectionString, file)
        con.Open()
        Return con
    End Function

    ''' <summary>Runs sql in the open transaction; values are bound in order to @p0, @p1 …</summary>
    Public Sub cmdCommand(ByVal sql As String, ByVal cmdCon As CommandConnection, ByVal ParamArray values() As Object)
        Using cmd As DbCommand = cmdCon.Connection.CreateCommand()
            cmd.Transaction = cmdCon.Transaction
            cmd.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                Dim parameter As DbParameter = cmd.CreateParameter()
                parameter.ParameterName = "@p" & i
                parameter.Value = values(i)
                cmd.Parameters.Add(parameter)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Module
End Namespace
