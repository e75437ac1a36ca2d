Public Class StartTests

    <Fact>
    Public Sub MainWindowShowsVersionAndInstallationTypeAndEveryLinkOpensItsPage()
        InstallSample()
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Assert.Equal("Versione: 1.0.0.0", form.lblVersion.Text)
            Assert.Equal("COMPLETA", form.lblUpdateType.Text)

            Click(form.btnProfile) : ShownPage(Of VellaTix.Profile)(form)
            Click(form.btnEntity) : ShownPage(Of VellaTix.Library)(form)
            Click(form.btnCheck) : ShownPage(Of VellaTix.CheckUpdate)(form)
            Click(form.btnHistory) : ShownPage(Of VellaTix.History)(form)
            Click(form.btnRecoveryPoint) : ShownPage(Of VellaTix.RecoveryPoint)(form)
            Click(form.btnOptions) : ShownPage(Of VellaTix.Options)(form)
            Assert.Empty(boxes.Seen)
            form.Close()
        End Using
    End Sub

End Class
