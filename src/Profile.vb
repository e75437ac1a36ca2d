''' <summary>
''' The user's profile as the program knows it, read only: the settings page edits it.
''' </summary>
Public Class Profile

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        lvProfile_Fill()
    End Sub

    Private Sub lvProfile_Fill()
        lvProfile.Items.Add("Utente").SubItems.Add(Rules.Options.Username)
        lvProfile.Items.Add("Tipo installazione").SubItems.Add(Rules.Options.Update.ToString)
        lvProfile.Items.Add("Versione WelleVel").SubItems.Add(Rules.Options.WelleVel_Version)
        lvProfile.Items.Add("Versione WelleVel SDK").SubItems.Add(Rules.Options.WelleVel_SDK_Version)
        lvProfile.Items.Add("Cartella WelleVel").SubItems.Add(Rules.Options.WelleVel_DirectoryPath)
        lvProfile.Items.Add("Cartella WelleVel Server").SubItems.Add(Rules.Options.ServerPath)
    End Sub

End Class
