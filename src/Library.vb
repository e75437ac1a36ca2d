' Fills a list view with the program's libraries as soon as the form is built. In client mode the
' rows come from registry keys; in server mode they come from Access database files in the
' server's Empty and Common folders. Mode Both shows client rows first, then server rows. Each row
' holds a name, a license, a parsed version and a kind label.
Imports xPlanToolkit.Collections
Imports xPlanToolkit.Windows.Forms
Imports System.IO

Public Class Library

    ''' <summary>
    ''' Inside this class, New ListViewItem builds this nested subclass rather than the toolkit
    ''' type; it declares no members of its own.
    ''' </summary>
    Private Class ListViewItem
        Inherits xPlanToolkit.Windows.Form.ListViewItem
    End Class
    Public Sub New()

        MyBase.New()
        InitializeComponent()

        ' This has to run after InitializeComponent, because the fill uses lvLibrary.
        lvLibrary_Fill()
    End Sub

    Private Sub lvLibrary_Fill()
        ' Any exception ends the fill and is shown; rows added before it stay in the list.
        Try

            ' Clearing first means a repeated fill replaces the rows instead of appending
            ' duplicates.
            lvLibrary.Items.Clear()

            Dim item As ListViewItem

            ' It pairs with EndUpdate in Finally, so redrawing resumes even if a read throws.
            lvLibrary.BeginUpdate()

            If Rules.Options.Update() = VellaTix.Rules.Options.UpdateType.Client Or Rules.Options.Update() = VellaTix.Rules.Options.UpdateType.Both Then

                For Each library As Microsoft.Win32.RegistryKey In Rules.Options.Librarys()
                    item = New ListViewItem
                    item.Text = library.GetValue("Description")
                    ' DLL rows store the full registry key name as Value, while database rows
                    ' store the bare file name.
                    item.Value = library.Name
                    item.SubItems.Add(library.GetValue("License"))
                    item.SubItems.Add(Rules.Common.VersionStringToVersion(library.GetValue("Version")).ToString)
                    item.SubItems.Add("DLL")
                    item.ImageIndex = 0
                    lvLibrary.Items.Add(item)
                Next
            End If

            If Rules.Options.Update() = VellaTix.Rules.Options.UpdateType.Server Or Rules.Options.Update() = VellaTix.Rules.Options.UpdateType.Both Then
                Dim server As New DirectoryInfo(Rules.Options.ServerPath)

                Dim directoryCommon As New DirectoryInfo(Path.Combine(server.FullName, "Common"))
                ' Files in the Empty folder are shown as archive databases, and their versions are
                ' read through the Archive connection type.
                Dim directoryArchive As New DirectoryInfo(Path.Combine(server.FullName, "Empty"))

                For Each file As FileInfo In directoryArchive.GetFiles("*.mdb")
                    item = New ListViewItem
                    item.Text = Path.GetFileNameWithoutExtension(file.FullName)
                    item.Value = Path.GetFileNameWithoutExtension(file.FullName)
                    item.SubItems.Add("-")
                    item.SubItems.Add(Rules.Common.VersionStringToVersion(Rules.DB.VersionString(Rules.DataAccess.ConnectionType.Archive, file.Name)).ToString)
                    item.SubItems.Add("DB ARCHIVE")
                    item.ImageIndex = 2
                    lvLibrary.Items.Add(item)
                Next


                For Each file As FileInfo In directoryCommon.GetFiles("*.mdb")
                    ' Setting.mdb is left out of the Common listing.
                    If Not file.Name = "Setting.mdb" Then
                        item = New ListViewItem
                        item.Text = Path.GetFileNameWithoutExtension(file.FullName)
                        item.Value = Path.GetFileNameWithoutExtension(file.FullName)
                        item.SubItems.Add("-")
                        item.SubItems.Add(Rules.Common.VersionStringToVersion(Rules.DB.VersionString(Rules.DataAccess.ConnectionType.Common, file.Name)).ToString)
                        item.SubItems.Add("DB Common")
                        ' Database rows use image 2 and DLL rows use image 0.
                        item.ImageIndex = 2
                        lvLibrary.Items.Add(item)
                    End If
                Next

            End If

        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        Finally
            lvLibrary.EndUpdate()
        End Try
    End Sub


End Class
