' Lists recovery points as subfolders of a Recovery directory beside the executable and lets the
' user create, delete or restore them. lvLog_Fill rebuilds the point list and stores each folder's
' DirectoryInfo in its item's Tag. Selecting a point shows which Client and Server parts it holds
' and stores that item in lv.Tag, which the restore handler later reads. A restore copies the
' saved Client files to Rules.Options.WelleVel_DirectoryPath and the saved Server folders to
' Rules.Options.ServerPath, as Rules.Options.Update chooses. The click and selection handlers
' report exceptions through Dialog.Show, while lvLog_Fill discards them.
Imports System.IO
Imports xPlanToolkit.Windows.Form.MessageBox
Imports VellaTix.Rules

Partial Public Class RecoveryPoint

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        lvLog_Fill()

    End Sub
    ''' <summary>
    ''' Makes one item per immediate subfolder of Recovery, named after that folder. The folder is
    ''' created when absent, so first use gives an empty list and no error. Any exception is
    ''' discarded, and the items added before it stay in the list.
    ''' </summary>
    Private Sub lvLog_Fill()
        Try
            Me.lvLog.Items.Clear()

            ' EndUpdate in Finally matches this call, so redrawing resumes even when enumeration
            ' fails.
            Me.lvLog.BeginUpdate()
            Dim dir As New DirectoryInfo(Path.Combine(My.Application.Info.DirectoryPath, "Recovery"))

            If Not dir.Exists Then
                dir.Create()
            End If

            Dim listitem As ListViewItem

            For Each folder As DirectoryInfo In dir.GetDirectories

                listitem = New ListViewItem
                listitem.ImageIndex = 0
                listitem.Text = folder.Name
                ' The selection and restore handlers read this DirectoryInfo back, while the text
                ' is only the folder name.
                listitem.Tag = folder

                Me.lvLog.Items.Add(listitem)

            Next


        Catch ex As Exception

        Finally
            Me.lvLog.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the whole Recovery tree recursively after confirmation. The refill then recreates
    ''' the folder empty, so the list ends with zero items.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            If Dialog.Show("Sei sicuro?", "Eliminazione punti di ripristino?", MessageBoxButtons.YesNo, Dialog.Icon.Information) = Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor

                Dim dir As New DirectoryInfo(Path.Combine(My.Application.Info.DirectoryPath, "Recovery"))
                If dir.Exists Then
                    dir.Delete(True)
                End If

                Me.lvLog_Fill()
            End If
        Catch ex As Exception
            Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnCreate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCreate.LinkClicked
        Try
            If Dialog.Show("Sei sicuro?", "Creazione punto di ripristino?", MessageBoxButtons.YesNo, Dialog.Icon.Information) = Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' Disabled while creating so a second click cannot start another creation; Finally
                ' re-enables it on success or failure.
                Me.btnCreate.Enabled = False
                Rules.Common.RecoveryPointCreate()
                Me.lvLog_Fill()
                ' Selects the last list item, which raises ItemSelectionChanged and fills the
                ' detail list. With an empty list the index is 0 - 1 = -1, and the resulting
                ' exception goes to Dialog.Show.
                Me.lvLog.Items(Me.lvLog.Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            Dialog.Show(ex)
        Finally
            Me.Cursor = Cursors.Default
            Me.btnCreate.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs on both selection and deselection, so lv.Tag holds the item whose state changed last.
    ''' The detail entries are fixed labels with one group per subfolder present: three under Entità
    ''' when Client exists and three under Archivi when Server exists.
    ''' </summary>
    Private Sub lvLog_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lvLog.ItemSelectionChanged
        Try
            Me.lv.Items.Clear()
            Me.lv.Groups.Clear()
            Dim d As DirectoryInfo = CType(e.Item.Tag, DirectoryInfo)
            Me.lv.Tag = e.Item

            Dim dirClient As New DirectoryInfo(Path.Combine(d.FullName, "Client"))

            If dirClient.Exists Then
                Dim group As New ListViewGroup("Entità")
                Dim listitem As ListViewItem
                listitem = New ListViewItem
                listitem.Text = "WelleVel"
                listitem.ImageIndex = 0
                listitem.Group = group

                Me.lv.Items.Add(listitem)

                listitem = New ListViewItem
                listitem.Text = "WelleVel_SDK"
                listitem.ImageIndex = 0
                listitem.Group = group

                Me.lv.Items.Add(listitem)

                listitem = New ListViewItem
                listitem.Text = "Entità"
                listitem.ImageIndex = 1
                listitem.Group = group

                Me.lv.Items.Add(listitem)
                Me.lv.Groups.Add(group)
            End If


            Dim dirServer As New DirectoryInfo(Path.Combine(d.FullName, "Server"))

            If dirServer.Exists Then
                Dim group As New ListViewGroup("Archivi")
                Dim listitem As ListViewItem
                listitem = New ListViewItem
                listitem.Text = "Archivi in comune"
                listitem.ImageIndex = 2
                listitem.Group = group

                Me.lv.Items.Add(listitem)

                listitem = New ListViewItem
                listitem.Text = "Archivi vuoti"
                listitem.ImageIndex = 2
                listitem.Group = group

                Me.lv.Items.Add(listitem)

                listitem = New ListViewItem
                listitem.Text = "Archivi"
                listitem.ImageIndex = 2
                listitem.Group = group

                Me.lv.Items.Add(listitem)
                Me.lv.Groups.Add(group)

            End If

        Catch ex As Exception
            Dialog.Show(ex)
        End Try
    End Sub

    Private Sub btnRecovery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecovery.Click
        Try

            Dim recoveryItem As ListViewItem = CType(Me.lv.Tag, ListViewItem)

            ' Throwing here sends the message to the Catch below, which shows it through
            ' Dialog.Show, and nothing is restored.
            If IsNothing(recoveryItem) Then
                Throw New Exception("Selezionare un punto di ripristino.")
            End If

            If Dialog.Show("Sei sicuro?", "Ripristinare il punto: " & recoveryItem.Text, MessageBoxButtons.YesNo, Dialog.Icon.Information) = Windows.Forms.DialogResult.Yes Then
                Dim d As DirectoryInfo = CType(recoveryItem.Tag, DirectoryInfo)

                ' Client work runs for UpdateType Client or Both, and the Server block below runs
                ' for Server or Both, so Both does the two steps in that order.
                If Rules.Options.Update = Rules.Options.UpdateType.Client Or Rules.Options.Update = Rules.Options.UpdateType.Both Then

                    Dim dirClient As New DirectoryInfo(Path.Combine(d.FullName, "Client"))

                    If dirClient.Exists Then

                        Dim dir As New DirectoryInfo(VellaTix.Rules.Options.WelleVel_DirectoryPath)
                        Dim dirLibrary As New DirectoryInfo(Path.Combine(dir.FullName, "Library"))

                        Dim dirClientLibrary As New DirectoryInfo(Path.Combine(dirClient.FullName, "Library"))
                        If dirClientLibrary.Exists Then
                            xPlanToolkit.IO.Directory.Copy(dirClientLibrary.FullName, dirLibrary.FullName, True)
                        End If

                        ' Both files are overwritten in the target folder, and File.Copy throws if
                        ' either saved file is absent from the point.
                        File.Copy(Path.Combine(dirClient.FullName, "WelleVel.exe"), Path.Combine(dir.FullName, "WelleVel.exe"), True)
                        File.Copy(Path.Combine(dirClient.FullName, "WelleVel_SDK.dll"), Path.Combine(dir.FullName, "WelleVel_SDK.dll"), True)

                        ' LoadLibrarys receives the saved Client folder, not the destination
                        ' folder.
                        Rules.Options.LoadLibrarys(dirClient)

                    End If

                End If


                If Rules.Options.Update = Rules.Options.UpdateType.Server Or Rules.Options.Update = Rules.Options.UpdateType.Both Then

                    Dim dirServer As New DirectoryInfo(Path.Combine(d.FullName, "Server"))

                    If dirServer.Exists Then

                        Dim dir As New DirectoryInfo(Rules.Options.ServerPath)
                        Dim dirCommon As New DirectoryInfo(Path.Combine(dir.FullName, "Common"))
                        Dim dirEmpty As New DirectoryInfo(Path.Combine(dir.FullName, "Empty"))
                        Dim dirData As New DirectoryInfo(Path.Combine(dir.FullName, "Data"))


                        ' Common, Empty and Data are each restored on their own, only when the
                        ' saved point contains that subfolder, and overwrite the matching server
                        ' folder.
                        Dim dirRecoveryCommon As New DirectoryInfo(Path.Combine(dirServer.FullName, "Common"))
                        If dirRecoveryCommon.Exists Then
                            xPlanToolkit.IO.Directory.Copy(dirRecoveryCommon.FullName, dirCommon.FullName, True)
                        End If

                        Dim dirRecoveryEmpty As New DirectoryInfo(Path.Combine(dirServer.FullName, "Empty"))
                        If dirRecoveryEmpty.Exists Then
                            xPlanToolkit.IO.Directory.Copy(dirRecoveryEmpty.FullName, dirEmpty.FullName, True)
                        End If

                        Dim dirRecoveryData As New DirectoryInfo(Path.Combine(dirServer.FullName, "Data"))
                        If dirRecoveryData.Exists Then
                            xPlanToolkit.IO.Directory.Copy(dirRecoveryData.FullName, dirData.FullName, True)
                        End If


                    End If
                End If
            End If
        Catch ex As Exception
            Dialog.Show(ex)
        End Try
    End Sub
End Class
