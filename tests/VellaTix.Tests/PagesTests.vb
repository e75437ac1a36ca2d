Imports Microsoft.Win32

''' <summary>The installed entities, recovery points, profile and history pages on the sample installation.</summary>
Public Class PagesTests

    Private Shared Function Rows(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(item) String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(subItem) subItem.Text))).ToArray()
    End Function

    <Fact>
    Public Sub InstalledEntitiesListsTheDllsAndTheDatabasesWithTheirVersions()
        InstallSample()
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Click(form.btnEntity)
            ' The rows are sorted before the comparison, so the test holds whatever order the page
            ' fills the list in; DLL rows show their license code in the second column and
            ' database rows show "-".
            Assert.Equal({"Anagrafica clienti|ANA-01|1.0.0.0|DLL", "Archivio|-|1.0.0.0|DB ARCHIVE", "Contabilità generale|CON-01|1.2.0.0|DLL", "Tabelle|-|1.0.0.0|DB Common"},
                         Rows(ShownPage(Of VellaTix.Library)(form).lvLibrary).OrderBy(Function(row) row).ToArray())
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RecoveryPointIsCreatedShowsWhatItHoldsRestoresFilesAndVersionsAndIsCleared()
        InstallSample()
        Dim program As String = Path.Combine(SampleFolder, "WelleVel", "WelleVel.exe")
        Dim archive As String = Path.Combine(SampleFolder, "Server", "Data", "Azienda1", "Archivio.mdb")
        Dim anagrafica As String = "HKEY_LOCAL_MACHINE\SOFTWARE\x-PLAN\WelleVel\Library\Anagrafica"
        Dim programBefore As String = File.ReadAllText(program)
        Dim archiveBefore As Byte() = File.ReadAllBytes(archive)
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Click(form.btnRecoveryPoint)
            Dim page As VellaTix.RecoveryPoint = ShownPage(Of VellaTix.RecoveryPoint)(form)
            page.btnRecovery.PerformClick()
            ' Asking to recover with no point selected only shows an error box; each captured box
            ' is its caption, a colon and its text.
            Assert.Equal({"Errore...: Selezionare un punto di ripristino."}, boxes.Seen)
            Click(page.btnCreate)
            Assert.Single(page.lvLog.Items)
            ' The point just created is listed under two groups, entities first and then archives,
            ' with six items between them.
            Assert.Equal({"Entità", "Archivi"}, page.lv.Groups.Cast(Of ListViewGroup)().Select(Function(group) group.Header))
            Assert.Equal(6, page.lv.Items.Count)

            ' The program file, the archive and a registry version are all damaged after the point
            ' is taken, so the restore has to bring back each of the three.
            File.WriteAllText(program, "broken")
            File.WriteAllText(archive, "broken")
            Registry.SetValue(anagrafica, "Version", "9.9.9.9")
            page.btnRecovery.PerformClick()
            Pump()
            ' The program is compared as text, the archive byte for byte, and the registry value
            ' must be back to the version it had when the point was made.
            Assert.Equal(programBefore, File.ReadAllText(program))
            Assert.Equal(archiveBefore, File.ReadAllBytes(archive))
            Assert.Equal("1.0.0.0", Registry.GetValue(anagrafica, "Version", Nothing))

            page.btnClear.PerformClick()
            Pump()
            Assert.Empty(page.lvLog.Items)
            ' Clearing removes every point folder but keeps the Recovery folder itself, since
            ' GetDirectories throws if that folder is missing.
            Assert.Empty(Directory.GetDirectories(Path.Combine(ProgramFolder, "Recovery")))
            ' Four boxes in all, the first being the error checked above.
            Assert.Equal(4, boxes.Seen.Count)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProfileShowsTheUserTheInstallationAndItsFolders()
        InstallSample()
        ' The username is set straight into the options, so the profile shows it without the
        ' settings page being used.
        VellaTix.Rules.Options.Username = "MROSSI"
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Click(form.btnProfile)
            ' The rows are not sorted here, so their order is checked too; the sample sets both
            ' folders, which gives the installation type "Both".
            Assert.Equal({"Utente|MROSSI", "Tipo installazione|Both", "Versione WelleVel|2.0.0.0", "Versione WelleVel SDK|2.0.0.0",
                          "Cartella WelleVel|" & Path.Combine(SampleFolder, "WelleVel"), "Cartella WelleVel Server|" & Path.Combine(SampleFolder, "Server")},
                         Rows(ShownPage(Of VellaTix.Profile)(form).lvProfile))
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub HistoryShowsTheLogThatTheUpdatesPageWroteNewestFirst()
        InstallSample()
        SaveSampleCredentials()
        ' An entry written straight into logs.dat and dated a day earlier, so the entry the check
        ' writes now has to come before it.
        Dim log As New xPlanToolkit.IO.Log.LogInfo(Path.Combine(ProgramFolder, "logs.dat"))
        log.InsertLog("Anagrafica", "Installazione DLL", "Anagrafica clienti", Nothing, Now.AddDays(-1))
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            CheckNow(form)

            Click(form.btnHistory)
            Dim list As ListView = ShownPage(Of VellaTix.History)(form).lvHistory
            Assert.Equal({"Aggiornamenti|Richiesta aggiornamenti|Aggiornamenti disponibili: 7", "Anagrafica|Installazione DLL|Anagrafica clienti"},
                         Rows(list).Select(Function(row) row.Substring(row.IndexOf("|") + 1)))
            ' The check's entry gets image 0 and the DLL install entry none, -1.
            Assert.Equal({0, -1}, list.Items.Cast(Of ListViewItem)().Select(Function(item) item.ImageIndex))
            form.Close()
        End Using
    End Sub

End Class
