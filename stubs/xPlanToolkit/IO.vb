' Stand-in for the maker's xPlanToolkit library (not served by any registry): folder copy and the
' activity log that WelleVel Update writes and reads.
Namespace IO
    Public Class Directory
        ''' <summary>Copies the folder tree under source into target, creating what is missing.</summary>
        Public Shared Sub Copy(ByVal source As String, ByVal target As String, ByVal overwrite As Boolean)
            Global.System.IO.Directory.CreateDirectory(target)
            For Each file As String In Global.System.IO.Directory.GetFiles(source)
                Global.System.IO.File.Copy(file, Path.Combine(target, Path.GetFileName(file)), overwrite)
            Next
            For Each folder As String In Global.System.IO.Directory.GetDirectories(source)
                Copy(folder, Path.Combine(target, Path.GetFileName(folder)), overwrite)
            Next
        End Sub
    End Class
End Namespace

Namespace IO.Log
    ''' <summary>A log file of entries (date, group, action, description, image), kept as DataSet XML.</summary>
    Public Class LogInfo
        Private ReadOnly m_Path As String

        Public Sub New(ByVal path As String)
            m_Path = path
        End Sub

        ''' <summary>Every entry in the file, in the order they were written.</summary>
        Public Function GetLogs() As Global.System.Data.DataTable
            Dim table As New Global.System.Data.DataTable("Log")
            table.Columns.Add("Date", GetType(Date))
            table.Columns.Add("Group", GetType(String))
            table.Columns.Add("Action", GetType(String))
            table.Columns.Add("Description", GetType(String))
            table.Columns.Add("Image", GetType(Byte()))
            If File.Exists(m_Path) Then table.ReadXml(m_Path)
            Return table
        End Function

        Public Sub InsertLog(ByVal group As String, ByVal action As String, ByVal description As String, ByVal image As Byte(), ByVal [date] As Date)
            Dim table As Global.System.Data.DataTable = GetLogs()
            table.Rows.Add([date], group, action, description, image)
            table.WriteXml(m_Path)
        End Sub
    End Class
End Namespace
