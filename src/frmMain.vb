''' <summary>
''' Swaps pages inside a single body panel: each link handler empties pnlBody through ClearBody and
''' then docks one new user control in it. The constructor shows the splash dialog, writes the
''' version into the label and the title, and shows the update mode from Rules.Options.Update in a
''' coloured label, disabling the check and entity links when the mode is None. On load, when a
''' network is available, the running version is compared with the one the web service reports; a
''' mismatch offers a download and disposes the form. Otherwise, if CheckOnLoad is set and the mode
''' is not None, the check page is opened and its check started.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        'Set the splash screen
        xPlanToolkit.Windows.Form.SplashScreen.Dialog.Show()
        'Visualizzazione versione
        Me.lblVersion.Text = "Versione: " & My.Application.Info.Version.ToString()
        Me.Text = My.Application.Info.ProductName & " ver. " & My.Application.Info.Version.ToString()

        'Controllo lo stato dell'aggiornamento per mostrare messaggio all'utente e disabilitare i bottoni se necessario
        Select Case Rules.Options.Update()
            Case Rules.Options.UpdateType.None
                Me.btnCheck.Enabled = False
                Me.btnEntity.Enabled = False
                Me.lblUpdateType.BackColor = Color.Black
                Me.lblUpdateType.Text = "NESSUNA"
            Case Rules.Options.UpdateType.Client
                Me.lblUpdateType.BackColor = Color.Green
                Me.lblUpdateType.Text = "WelleVel"
            Case Rules.Options.UpdateType.Server
                Me.lblUpdateType.BackColor = Color.Navy
                Me.lblUpdateType.Text = "WelleVel Server"
            Case Rules.Options.UpdateType.Both
                Me.lblUpdateType.BackColor = Color.Goldenrod
                Me.lblUpdateType.Text = "COMPLETA"
        End Select
    End Sub

#Region "Form eventi"

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim rel As System.Version
            'Controllo versione iniziale
            If My.Computer.Network.IsAvailable Then
                ' The server's version string is converted to a System.Version so that it can be
                ' compared field by field with the running assembly's version.
                rel = Rules.Common.VersionStringToVersion(My.WebServices.WS_EntityUpdate.GetVellaTix_Version())
                ' Version equality compares every component, so any difference counts as not
                ' updated, including a local build newer than the server's; a Nothing result also
                ' fails this test.
                If Not Object.Equals(My.Application.Info.Version, rel) Then
                    If xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(My.Application.Info.ProductName & " non risulta essere aggiornato." & vbNewLine & _
                        "E' necessario scaricare l'ultima versione dal sito." & vbNewLine & vbNewLine & _
                        "Connettersi adesso?", "Controllo aggiornamento.", MessageBoxButtons.YesNo, xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Question) = DialogResult.Yes Then
                        xPlanToolkit.Net.Url.Open("http://www.vendor.example", True)
                    End If
                    'Close form
                    Me.Dispose()
                    Exit Sub
                End If
            End If
            'Check per update
            If Rules.Options.CheckOnLoad Then
                ' This is the same test that disables btnCheck in the constructor, so the
                ' automatic check runs only in modes where the check link stays enabled.
                If Rules.Options.Update <> Rules.Options.UpdateType.None Then
                    ' Clearing also removes and disposes the start screen labels and logo, which are children
                    ' of pnlBody and are not put back by any page.
                    ClearBody()
                    Dim userControlInstance As CheckUpdate = New CheckUpdate()
                    userControlInstance.Dock = DockStyle.Fill
                    pnlBody.Controls.Add(userControlInstance)
                    ' Pending messages are processed so that the new page is laid out and painted
                    ' before Check is called.
                    My.Application.DoEvents()
                    userControlInstance.Check(False)
                End If
            End If
        Catch ex As Exception
            ' Any failure in the version check or the page setup is shown to the user, and the
            ' form stays open.
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region

#Region "Form link buttons"

    ''' <summary>Empties pnlBody for a new page, disposing what it showed.</summary>
    Private Sub ClearBody()
        ' The controls are copied first because Clear empties the collection. With an empty panel
        ' the upper bound is -1, so the array is empty and nothing is disposed.
        Dim shown(pnlBody.Controls.Count - 1) As Control
        pnlBody.Controls.CopyTo(shown, 0)
        pnlBody.Controls.Clear()
        For Each control As Control In shown
            control.Dispose()
        Next
    End Sub

    Private Sub btnProfile_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnProfile.LinkClicked
        Try
            ' Each handler follows the same order: clear, create, fill-dock, add. After a
            ' successful click, pnlBody holds exactly the one new page.
            ClearBody()
            Dim Instance As Profile = New Profile()
            Instance.Dock = DockStyle.Fill
            pnlBody.Controls.Add(Instance)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This handler is Public, unlike the others, so it can also be called from outside the form.
    ''' </summary>
    Public Sub btnOptions_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnOptions.LinkClicked
        Try
            ClearBody()
            Dim Instance As Options = New Options()
            Instance.Dock = DockStyle.Fill
            pnlBody.Controls.Add(Instance)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub


    Private Sub btnEntity_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnEntity.LinkClicked
        Try
            ClearBody()
            ' The wait cursor is set after the old page is cleared and covers the creation of the
            ' Library page; Finally restores the default even when the constructor throws.
            Me.Cursor = Cursors.WaitCursor
            Dim Instance As Library = New Library()
            Instance.Dock = DockStyle.Fill
            pnlBody.Controls.Add(Instance)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnCheck_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCheck.LinkClicked
        Try
            ClearBody()
            ' Unlike the load path, this handler never calls Check, so the page opens without
            ' starting a check.
            Dim Instance As CheckUpdate = New CheckUpdate()
            Instance.Dock = DockStyle.Fill
            pnlBody.Controls.Add(Instance)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnHistory_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnHistory.LinkClicked
        Try
            ClearBody()
            Dim Instance As History = New History()
            Instance.Dock = DockStyle.Fill
            pnlBody.Controls.Add(Instance)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnRecoveryPoint_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnRecoveryPoint.LinkClicked
        Try
            ClearBody()
            ' If the constructor throws, pnlBody has already been cleared and stays empty until
            ' another link is clicked.
            Dim Instance As RecoveryPoint = New RecoveryPoint()
            Instance.Dock = DockStyle.Fill
            pnlBody.Controls.Add(Instance)
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub

#End Region


End Class
