Imports System.Data.Common
Imports Microsoft.Win32
Imports VellaTix.Rules

''' <summary>The updates page against the update server stand-in and the sample installation.</summary>
Public Class UpdateTests

    Private Shared Function Names(ByVal page As VellaTix.CheckUpdate) As String()
        Return page.lvLibrary.Items.Cast(Of ListViewItem)().Select(Function(item) item.SubItems(1).Text & " " & item.SubItems(4).Text & " " & item.SubItems(5).Text).OrderBy(Function(name) name).ToArray()
    End Function

    <Fact>
    Public Sub CheckWithoutCredentialsOpensTheSettingsPageAndAsksForThem()
        InstallSample()
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Click(form.btnCheck)
            ' Checking with no credentials moves the body to the options page and shows one error
            ' box.
            Click(ShownPage(Of VellaTix.CheckUpdate)(form).btnCheck)
            ShownPage(Of VellaTix.Options)(form)
            Assert.Equal({"Errore...: Impostare le credenziali del profilo."}, boxes.Seen)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CheckWithCredentialsThatTheServerDoesNotKnowFindsNoUpdates()
        InstallSample()
        ' A password that the server does not accept is set straight into the options.
        VellaTix.Rules.Options.Username = "MROSSI"
        VellaTix.Rules.Options.Password = "sbagliata"
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Assert.Empty(Names(CheckNow(form)))
            ' The list stays empty, and the last box says there are no updates.
            Assert.Equal("Aggiornamenti...: Non sono presenti aggiornamenti.", boxes.Seen.Last())
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub CheckListsTheUpdatesOfThisInstallationAndSelectsAllOrNone()
        InstallSample()
        SaveSampleCredentials()
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Dim page As VellaTix.CheckUpdate = CheckNow(form)
            Assert.Equal({"Anagrafica 1.1.0.0 DLL", "Archivio 1.1.0.0 DB Archivio", "Fattura 1.1.0.0 RPT", "Magazzino 1.0.0.0 DLL",
                          "Tabelle 1.1.0.0 DB Common", "WelleVel 2.1.0.0 EXE", "WelleVel_SDK 2.1.0.0 SDK"}, Names(page))
            ' The image list holds four images plus one for each listed update: 4 + 7 = 11.
            Assert.Equal(4 + 7, page.imgList.Images.Count)

            Click(page.btnDeselectAll)
            Assert.Empty(page.lvLibrary.CheckedItems)
            Click(page.btnSelectAll)
            Assert.Equal(7, page.lvLibrary.CheckedItems.Count)
            ' The only box shown is the question asked before the check.
            Assert.Equal({"Rchiesta aggiornamenti...: Verificare la disponibilità di nuovi aggiornamenti?"}, boxes.Seen)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub InstallMakesARecoveryPointInstallsEachUpdateByItsTypeAndANewCheckNoLongerListsThem()
        InstallSample()
        SaveSampleCredentials()
        ' Files are compared with the served copies by length only.
        Dim served As String = Path.Combine(RepositoryRoot, "stubs", "UpdateServer", "files")
        ' Installed files longer than the served ones are replaced whole, and a report gets its folder.
        For Each longer As String In {Path.Combine("WelleVel", "WelleVel.exe"), Path.Combine("WelleVel", "WelleVel_SDK.dll"),
                                      Path.Combine("WelleVel", "Library", "Anagrafica.dll"), Path.Combine("Server", "Empty", "Archivio.mdb")}
            ' Padding each installed file with 20000 characters makes it longer than the served
            ' file, so after the install the lengths match only if the file was replaced whole and
            ' not just written over from the start.
            File.AppendAllText(Path.Combine(SampleFolder, longer), New String("x"c, 20000))
        Next
        ' The report's folder is deleted, so installing the report has to create it.
        Directory.Delete(Path.Combine(SampleFolder, "Server", "Report", "Fattura"), True)
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Dim page As VellaTix.CheckUpdate = CheckNow(form)
            Click(page.btnDone)
            ' Pump waits until three rows remain: the DLL and database updates drop out, while the
            ' report, program and SDK are still listed.
            Pump(Function() Names(page).Length = 3)
            Assert.Equal({"Fattura 1.1.0.0 RPT", "WelleVel 2.1.0.0 EXE", "WelleVel_SDK 2.1.0.0 SDK"}, Names(page))
            form.Close()
        End Using

        ' The install made one recovery point.
        Assert.Single(Directory.GetDirectories(Path.Combine(ProgramFolder, "Recovery")))
        Dim client As String = Path.Combine(SampleFolder, "WelleVel")
        Dim server As String = Path.Combine(SampleFolder, "Server")
        ' Each entry is a file name followed by the folder parts it lies under; Magazzino goes
        ' into the Anagrafica folder, and the archive is updated both under Empty and in
        ' Azienda1's data folder.
        For Each installed As String() In {({"Anagrafica.dll", client, "Library"}), ({"Magazzino.dll", client, "Library", "Anagrafica"}),
                                           ({"WelleVel.exe", client}), ({"WelleVel_SDK.dll", client}), ({"Fattura.rpt", server, "Report", "Fattura"}),
                                           ({"Archivio.mdb", server, "Empty"}), ({"Archivio.mdb", server, "Data", "Azienda1"})}
            ' The parts after the name are joined and the name is added, so {"Fattura.rpt",
            ' server, "Report", "Fattura"} gives server\Report\Fattura\Fattura.rpt.
            Dim target As String = Path.Combine(Path.Combine(installed.Skip(1).ToArray()), installed(0))
            Assert.Equal(File.ReadAllBytes(Path.Combine(served, installed(0))).Length, New FileInfo(target).Length)
        Next
        ' The new entity is registered under its parent's key with its description, version and
        ' license, and the parent's own version goes up to 1.1.0.0.
        Dim magazzino As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel\Library\Anagrafica\Magazzino")
        Assert.Equal({"Magazzino e ordini", "1.0.0.0", "MAG-01"}, {magazzino.GetValue("Description"), magazzino.GetValue("Version"), magazzino.GetValue("License")})
        Assert.Equal("1.1.0.0", Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel\Library\Anagrafica").GetValue("Version"))

        ' The archive that already existed was brought up by the SQL commands and its version set.
        Using archive As DbConnection = DataAccess.Open(DataAccess.ConnectionType.Archive, "Archivio.mdb", "Azienda2"), command As DbCommand = archive.CreateCommand()
            ' The query fails unless the SQL commands added the Email column; the table has no
            ' rows, so the count is a Long 0.
            command.CommandText = "SELECT count(Email) FROM Clienti"
            Assert.Equal(0L, command.ExecuteScalar())
        End Using
        Assert.Equal("1.1.0.0", DB.VersionString(DataAccess.ConnectionType.Common, "Tabelle.mdb"))
        Using setting As DbConnection = DataAccess.Open(DataAccess.ConnectionType.Setting, ""), command As DbCommand = setting.CreateCommand()
            ' The settings database got a permission row for the new entity, and the common
            ' database a payment row with code RD.
            command.CommandText = "SELECT EntityName FROM AdminPermission"
            Assert.Equal("Magazzino", command.ExecuteScalar())
        End Using
        Using common As DbConnection = DataAccess.Open(DataAccess.ConnectionType.Common, "Tabelle.mdb"), command As DbCommand = common.CreateCommand()
            command.CommandText = "SELECT Codice FROM Pagamenti"
            Assert.Equal("RD", command.ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub AnUpdateThatFailsIsMarkedAndTheOthersAreStillInstalled()
        InstallSample()
        SaveSampleCredentials()
        ' The archive update gets a second SQL command that fails after the first has changed the archive.
        WithCatalogue(Function(served) served.Replace("</Data>", "<LibraryVersionSQL><IdLibraryVersionSQL>4</IdLibraryVersionSQL><IdLibraryVersion>7</IdLibraryVersion><SQLCommand>not a command</SQLCommand></LibraryVersionSQL></Data>"),
            Sub()
                ' The captured boxes answer the three questions in turn with Yes, Yes and No.
                Using boxes As New MessageBoxes(DialogResult.Yes, DialogResult.Yes, DialogResult.No)
                    Dim form As VellaTix.frmMain = StartProgram()
                    Dim page As VellaTix.CheckUpdate = CheckNow(form)
                    Click(page.btnDone)
                    ' Rows whose image is not 2 count as not installed; only Archivio is one, with
                    ' image 3 and an error text in its tooltip.
                    Dim failed As ListViewItem() = page.lvLibrary.Items.Cast(Of ListViewItem)().Where(Function(item) item.ImageIndex <> 2).ToArray()
                    Assert.Equal({"Archivio"}, failed.Select(Function(item) item.SubItems(1).Text))
                    Assert.Equal(3, failed(0).ImageIndex)
                    Assert.NotEmpty(failed(0).ToolTipText)
                    form.Close()
                End Using
            End Sub)

        ' The failed commands are rolled back and leave no archive locked.
        For Each company As String In {"Azienda1", "Azienda2"}
            Dim archive As New DataAccess.CommandConnection(DataAccess.ConnectionType.Archive, "Archivio.mdb", company)
            DataAccess.cmdCommand("ALTER TABLE Clienti ADD COLUMN Email TEXT", archive)
            archive.Transaction.Commit()
            archive.Connection.Close()
        Next
    End Sub

    <Fact>
    Public Sub AReportOfAnEntityWithAParentGoesIntoTheEntitysFolderUnderTheParent()
        InstallSample()
        SaveSampleCredentials()
        ' The empty parent element of the report entry is filled with Vendite, so the report gets
        ' a parent.
        WithCatalogue(Function(served) served.Replace("<EntityDescription>Report fattura</EntityDescription><EntityNameParent>", "<EntityDescription>Report fattura</EntityDescription><EntityNameParent>Vendite"),
            Sub()
                Using boxes As New MessageBoxes(DialogResult.Yes, DialogResult.Yes, DialogResult.No)
                    Dim form As VellaTix.frmMain = StartProgram()
                    Dim page As VellaTix.CheckUpdate = CheckNow(form)
                    ' Only the report is checked, so it is the only update installed.
                    For Each item As ListViewItem In page.lvLibrary.Items
                        item.Checked = (item.SubItems(1).Text = "Fattura")
                    Next
                    Click(page.btnDone)
                    ' The report lands at Report\Vendite\Fattura\Fattura.rpt, with the parent's
                    ' folder above the entity's own.
                    Assert.True(File.Exists(Path.Combine(SampleFolder, "Server", "Report", "Vendite", "Fattura", "Fattura.rpt")))
                    form.Close()
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ACheckThatFailsShowsTheErrorOnceAndNotAnEmptyList()
        InstallSample()
        SaveSampleCredentials()
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            ' The catalogue is replaced with text that cannot be read, and only while this check
            ' runs.
            WithCatalogue(Function(served) "not a catalogue", Sub() CheckNow(form))
            ' Two boxes in all, the question before the check and then one error, with no box
            ' saying the list is empty.
            Assert.Equal(2, boxes.Seen.Count)
            Assert.StartsWith("Errore...: ", boxes.Seen.Last())
            form.Close()
        End Using
    End Sub

End Class
