''' <summary>
''' Checks the main window at start: the version and installation-type labels, that each menu button
''' puts its page in the body and disposes whatever was shown before, and how a start with
''' check-on-load set behaves. If the catalogue names a program version other than the running one,
''' the download question is asked and the form closes; otherwise the updates page opens and lists
''' the updates with no question. Each test installs the sample, starts the program with its message
''' boxes captured, and closes the form at the end.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowShowsVersionAndInstallationTypeAndEveryLinkOpensItsPage()
        InstallSample()
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            ' The sample sets both folders, which this label shows as "COMPLETA".
            Assert.Equal("Versione: 1.0.0.0", form.lblVersion.Text)
            Assert.Equal("COMPLETA", form.lblUpdateType.Text)

            ' The start screen's controls are kept before any click, so the test can later check
            ' that they were disposed.
            Dim start As Control() = form.pnlBody.Controls.Cast(Of Control)().ToArray()
            Dim pages As New List(Of Control)
            Click(form.btnProfile) : pages.Add(ShownPage(Of VellaTix.Profile)(form))
            Click(form.btnEntity) : pages.Add(ShownPage(Of VellaTix.Library)(form))
            Click(form.btnCheck) : pages.Add(ShownPage(Of VellaTix.CheckUpdate)(form))
            Click(form.btnHistory) : pages.Add(ShownPage(Of VellaTix.History)(form))
            Click(form.btnRecoveryPoint) : pages.Add(ShownPage(Of VellaTix.RecoveryPoint)(form))
            ' The options page is left out of the list because it is still shown at the end.
            Click(form.btnOptions) : ShownPage(Of VellaTix.Options)(form)
            ' What a link takes away, the start screen and each page before, is disposed.
            Assert.All(start.Concat(pages), Sub(page) Assert.True(page.IsDisposed))
            Assert.Empty(boxes.Seen)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AnOlderOrNewerProgramOffersTheDownloadPageAndCloses()
        InstallSample()
        SaveSampleCredentials()
        VellaTix.Rules.Options.CheckOnLoad = True
        WithCatalogue(Function(served) served.Replace("<VellaTix>1.0.0.0</VellaTix>", "<VellaTix>1.0.0.1</VellaTix>"),
            Sub()
                ' The download question is answered No, and the form must already be disposed when
                ' StartProgram returns.
                Using boxes As New MessageBoxes(DialogResult.No)
                    Dim form As VellaTix.frmMain = StartProgram()
                    Assert.True(form.IsDisposed)
                    Assert.Equal({"Controllo aggiornamento.: WelleVel Update non risulta essere aggiornato." & vbNewLine &
                                  "E' necessario scaricare l'ultima versione dal sito." & vbNewLine & vbNewLine & "Connettersi adesso?"}, boxes.Seen)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckOnStartListsTheUpdatesWithoutAsking()
        InstallSample()
        SaveSampleCredentials()
        VellaTix.Rules.Options.CheckOnLoad = True
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Dim page As VellaTix.CheckUpdate = ShownPage(Of VellaTix.CheckUpdate)(form)
            ' Pump keeps going until the page's check button is enabled again; by then the seven
            ' updates are listed and no box has been shown.
            Pump(Function() page.btnCheck.Enabled)
            Assert.Equal(7, page.lvLibrary.Items.Count)
            Assert.Empty(boxes.Seen)
            form.Close()
        End Using
    End Sub

End Class
