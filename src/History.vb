Imports System.IO

''' <summary>
''' The log that the updates page writes into logs.dat beside the program, newest entry first.
''' </summary>
Public Class History

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        lvHistory_Fill()
    End Sub

    Private Sub lvHistory_Fill()
        Dim logs As New xPlanToolkit.IO.Log.LogInfo(Path.Combine(My.Application.Info.DirectoryPath, "logs.dat"))
        ' Redrawing stays suspended until the Finally block, so EndUpdate runs even when a row
        ' fails to convert, and the list is not left frozen.
        lvHistory.BeginUpdate()
        Try
            For Each row As DataRowView In New DataView(logs.GetLogs(), "", "Date DESC", DataViewRowState.CurrentRows)
                ' The "g" format gives the current culture's short date and short time.
                Dim item As ListViewItem = lvHistory.Items.Add(CDate(row("Date")).ToString("g"))
                item.SubItems.Add(row("Group").ToString)
                item.SubItems.Add(row("Action").ToString)
                item.SubItems.Add(row("Description").ToString)
                If Not IsDBNull(row("Image")) Then
                    ' Each image is appended to the list, so its index is the list's last one;
                    ' entries without an image keep no icon.
                    imgList.Images.Add(xPlanToolkit.Drawing.Image.Dialog.BytesToImg(row("Image")))
                    item.ImageIndex = imgList.Images.Count - 1
                End If
            Next
        Finally
            lvHistory.EndUpdate()
        End Try
    End Sub

End Class
