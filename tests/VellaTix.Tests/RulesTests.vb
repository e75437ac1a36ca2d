Imports System.Data.Common
Imports VellaTix.Rules

''' <summary>The rules that the pages rest on: versions and which database file each kind opens.</summary>
Public Class RulesTests

    <Fact>
    Public Sub VersionStringsCountMissingPartsAsZero()
        Assert.Equal(New Version(1, 2, 3, 4), Common.VersionStringToVersion("1.2.3.4"))
        Assert.Equal(New Version(2, 1, 0, 0), Common.VersionStringToVersion("2.1"))
        Assert.Equal(New Version(0, 0, 0, 0), Common.VersionStringToVersion(""))
        Assert.Equal(New Version(0, 0, 0, 0), Common.VersionStringToVersion(Nothing))
    End Sub

    <Fact>
    Public Sub EachKindOfDatabaseOpensItsOwnFile()
        InstallSample()
        Dim archive As New DataAccess.CommandConnection(DataAccess.ConnectionType.Archive, "Archivio.mdb", "Azienda1")
        ' Different values go into Azienda1's archive and into the settings database, so each read
        ' below shows which file it came from.
        DB.SetSetting("VersionMajor", 5, archive)
        archive.Transaction.Commit()
        archive.Connection.Close()
        Dim setting As New DataAccess.CommandConnection(DataAccess.ConnectionType.Setting, "Tabelle.mdb")
        DB.SetSetting("VersionMajor", 3, setting)
        setting.Transaction.Commit()
        setting.Connection.Close()

        Using azienda1 As DbConnection = DataAccess.Open(DataAccess.ConnectionType.Archive, "Archivio.mdb", "Azienda1"), command As DbCommand = azienda1.CreateCommand()
            command.CommandText = "SELECT SettingsValue FROM Settings WHERE SettingsName = 'VersionMajor'"
            ' Reading the archive back directly shows the 5 landed in Azienda1's file, stored as
            ' text.
            Assert.Equal("5", command.ExecuteScalar())
        End Using
        Assert.Equal("1.0.0.0", DB.VersionString(DataAccess.ConnectionType.Archive, "Archivio.mdb"))
        Assert.Equal("3.0.0.0", DB.VersionString(DataAccess.ConnectionType.Setting, ""))
        Assert.Equal("1.0.0.0", DB.VersionString(DataAccess.ConnectionType.Common, "Tabelle.mdb"))
    End Sub

End Class
