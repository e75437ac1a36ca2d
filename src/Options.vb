' A settings form that edits the credentials, update paths and check-on-load flag held in
' Rules.Options. Options_Load copies the stored values into the controls, and btnOK_Click writes
' them back. Both methods branch on Rules.Options.Update, so only the path fields allowed by the
' current update mode are shown and saved. btnCheckLogin_Click tests the typed credentials against
' a web service. Every handler reports exceptions through MessageBox.Dialog instead of letting
' them escape.
Imports MessageBox = xPlanToolkit.Windows.Form.MessageBox

Public Class Options

#Region "Control"

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Normal casing means no conversion, so credentials keep exactly the case the user
            ' types.
            txtUsername.CharacterCasing = CharacterCasing.Normal
            txtPassword.CharacterCasing = CharacterCasing.Normal

            txtUsername.Text = Rules.Options.Username
            txtPassword.Text = Rules.Options.Password

            ' The update mode shapes the path tab: None removes the tab entirely, Client and
            ' Server disable the field that mode does not use, and Both fills both fields.
            Select Case Rules.Options.Update
                Case Rules.Options.UpdateType.None
                    TabControl1.TabPages.Remove(TabPath)
                Case Rules.Options.UpdateType.Client
                    txtServerPath.Enabled = False
                    txtWelleVel_DirectoryPath.Text = Rules.Options.WelleVel_DirectoryPath
                Case Rules.Options.UpdateType.Server
                    txtWelleVel_DirectoryPath.Enabled = False
                    txtServerPath.Text = Rules.Options.ServerPath
                Case Rules.Options.UpdateType.Both
                    txtWelleVel_DirectoryPath.Text = Rules.Options.WelleVel_DirectoryPath
                    txtServerPath.Text = Rules.Options.ServerPath
            End Select

            chkCheckOnLoad.Checked = Rules.Options.CheckOnLoad
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region

#Region "Pulsante: btnCheckLogin"

    Private Sub btnCheckLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckLogin.Click
        Try
            ' Checking the network first gives an offline machine a clear message before any web
            ' service call is made.
            If My.Computer.Network.IsAvailable = False Then
                MessageBox.Dialog.Show("La rete non risulta disponibile.", "Errore...", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Error)
                Exit Sub
            End If

            ' Uses the unsaved textbox values, so credentials can be verified before pressing OK.
            If My.WebServices.WS_EntityUpdate.CheckLogin(txtUsername.Text, txtPassword.Text) = True Then
                MessageBox.Dialog.Show("Utente presente.", "Verifica dati utente...", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Information)
            Else
                MessageBox.Dialog.Show("Utente non presente.", "Errore...", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Error)
                txtUsername.Focus()
            End If
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region

#Region "Pulsante: btnOK"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Rules.Options.Username = txtUsername.Text
            Rules.Options.Password = txtPassword.Text
            ' Mirrors the Select in Options_Load, so a disabled or removed path field is never
            ' saved; under None neither path changes.
            Select Case Rules.Options.Update
                Case Rules.Options.UpdateType.Client
                    Rules.Options.WelleVel_DirectoryPath = txtWelleVel_DirectoryPath.Text
                Case Rules.Options.UpdateType.Server
                    Rules.Options.ServerPath = txtServerPath.Text
                Case Rules.Options.UpdateType.Both
                    Rules.Options.WelleVel_DirectoryPath = txtWelleVel_DirectoryPath.Text
                    Rules.Options.ServerPath = txtServerPath.Text
            End Select
            Rules.Options.CheckOnLoad = chkCheckOnLoad.Checked

            ' Reached only if no setter throws; a failure partway through leaves the earlier
            ' assignments already applied.
            MessageBox.Dialog.Show("Dati salvati.", "Opzioni...", MessageBoxButtons.OK, MessageBox.Dialog.Icon.Information)
        Catch ex As Exception
            MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region

End Class
