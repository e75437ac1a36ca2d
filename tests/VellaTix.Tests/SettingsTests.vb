Imports Microsoft.Win32

''' <summary>The settings page, and what the installation type opens or closes.</summary>
Public Class SettingsTests

    <Fact>
    Public Sub SavesCredentialsPathsAndCheckOnStartAndShowsThemWhenReopened()
        InstallSample()
        Dim otherServer As String = Path.Combine(SampleFolder, "OtherServer")
        ' An old password is written as a plain registry string before the program starts.
        Registry.LocalMachine.CreateSubKey("SOFTWARE\x-PLAN\WelleVel Update").SetValue("Password", "vecchia")
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Click(form.btnOptions)
            Dim page As VellaTix.Options = ShownPage(Of VellaTix.Options)(form)
            ' A password saved in clear text before is still read.
            Assert.Equal("vecchia", page.txtPassword.Text)
            page.txtUsername.Text = "MRossi"
            page.txtPassword.Text = "segreta"
            page.txtServerPath.Text = otherServer
            page.chkCheckOnLoad.Checked = True
            ' All four values are saved by one OK click.
            Click(page.btnOK)

            ' Going to another page and coming back builds a new options page, so the values below
            ' come from the stored settings and not from the controls that were filled in.
            Click(form.btnProfile)
            Click(form.btnOptions)
            page = ShownPage(Of VellaTix.Options)(form)
            ' The client folder was never edited, so it still shows the sample's folder.
            Assert.Equal({"MRossi", "segreta", otherServer, Path.Combine(SampleFolder, "WelleVel")},
                         {page.txtUsername.Text, page.txtPassword.Text, page.txtServerPath.Text, page.txtWelleVel_DirectoryPath.Text})
            Assert.True(page.chkCheckOnLoad.Checked)
            ' Saving shows exactly one box.
            Assert.Equal({"Opzioni...: Dati salvati."}, boxes.Seen)
            ' The password is not kept in clear text in the registry.
            Dim stored As Byte() = Assert.IsType(Of Byte())(Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Update").GetValue("Password"))
            Assert.DoesNotContain("segreta", Text.Encoding.UTF8.GetString(stored))
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub VerifyFindsAKnownUserAndNotAWrongPassword()
        InstallSample()
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            Click(form.btnOptions)
            Dim page As VellaTix.Options = ShownPage(Of VellaTix.Options)(form)
            page.txtUsername.Text = "MROSSI"
            page.txtPassword.Text = "segreta"
            Click(page.btnCheckLogin)
            page.txtPassword.Text = "sbagliata"
            Click(page.btnCheckLogin)
            ' The same user is verified twice: the right password finds it and the wrong one gives
            ' an error box.
            Assert.Equal({"Verifica dati utente...: Utente presente.", "Errore...: Utente non presente."}, boxes.Seen)
            form.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Each row gives the client and server folder names (empty means the path is set to an empty
    ''' string), the label expected, whether the menu is enabled, and which of the two path boxes
    ''' can be edited.
    ''' </summary>
    <Theory>
    <InlineData("", "", "NESSUNA", False, False, False)>
    <InlineData("WelleVel", "", "WelleVel", True, True, False)>
    <InlineData("", "Server", "WelleVel Server", True, False, True)>
    Public Sub TheInstallationTypeSetsTheMenuAndThePathsThatCanBeEdited(ByVal client As String, ByVal server As String, ByVal label As String,
                                                                     ByVal menu As Boolean, ByVal clientPath As Boolean, ByVal serverPath As Boolean)
        InstallSample()
        ' An empty folder name writes an empty path value rather than removing the value.
        Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel", True).SetValue("DirectoryPath", If(client = "", "", Path.Combine(SampleFolder, client)))
        Registry.LocalMachine.OpenSubKey("SOFTWARE\x-PLAN\WelleVel Server", True).SetValue("ServerPath", If(server = "", "", Path.Combine(SampleFolder, server)))
        Using boxes As New MessageBoxes()
            Dim form As VellaTix.frmMain = StartProgram()
            ' Both the check and entities buttons follow the installation type: disabled with no
            ' installation, and enabled with either one.
            Assert.Equal(label, form.lblUpdateType.Text)
            Assert.Equal({menu, menu}, {form.btnCheck.Enabled, form.btnEntity.Enabled})

            Click(form.btnOptions)
            Dim page As VellaTix.Options = ShownPage(Of VellaTix.Options)(form)
            ' The path tab exists only when there is an installation.
            Assert.Equal(menu, page.TabControl1.TabPages.Contains(page.TabPath))
            If menu Then
                Assert.Equal({clientPath, serverPath}, {page.txtWelleVel_DirectoryPath.Enabled, page.txtServerPath.Enabled})
                ' Both path boxes get a new value, but only an editable one may be saved; the
                ' option for the disabled box has to stay empty.
                page.txtWelleVel_DirectoryPath.Text = "/elsewhere"
                page.txtServerPath.Text = "/elsewhere"
                Click(page.btnOK)
                Assert.Equal({If(clientPath, "/elsewhere", ""), If(serverPath, "/elsewhere", "")},
                             {VellaTix.Rules.Options.WelleVel_DirectoryPath, VellaTix.Rules.Options.ServerPath})
            End If
            ' Profile and history stay reachable with any installation type.
            Click(form.btnProfile) : ShownPage(Of VellaTix.Profile)(form)
            Click(form.btnHistory) : ShownPage(Of VellaTix.History)(form)
            ' No error box may appear on any installation type.
            Assert.DoesNotContain(boxes.Seen, Function(seen) seen.StartsWith("Errore"))
            form.Close()
        End Using
    End Sub

End Class
