' Stand-in for the vendor's update server: the SOAP web service WS_EntityUpdate, answering from the
' catalogue beside it (catalogue.xml, the Data DataSet's XML) and the files in files/.
Imports System.Web.Services
Imports VellaTix.ws_entityupdate

Namespace UpdateServer
    <WebService(Namespace:="http://tempuri.org/")>
    Public Class WS_EntityUpdate
        Inherits WebService

        Friend Shared Function Catalogue() As Data
            Dim ds As New Data
            ds.ReadXml(HttpContext.Current.Server.MapPath("~/catalogue.xml"))
            Return ds
        End Function

        Friend Shared Function FilePath(ByVal fileName As String) As String
            Return HttpContext.Current.Server.MapPath("~/files/" & fileName)
        End Function

        ''' <summary>The active client with that user name and password, or Nothing.</summary>
        Friend Shared Function FindClient(ByVal ds As Data, ByVal usr As String, ByVal pwd As String) As Data.ClientRow
            For Each client As Data.ClientRow In ds.Client
                If client.Actived AndAlso client.Usr = usr AndAlso client.Pwd = pwd Then Return client
            Next
            Return Nothing
        End Function

        ''' <summary>A dotted version with its missing parts as 0.</summary>
        Private Shared Function ToVersion(ByVal s As String) As Version
            Dim parts As New List(Of String)((s & String.Empty).Split("."c))
            While parts.Count < 4
                parts.Add("0")
            End While
            Return New Version(String.Join(".", parts.GetRange(0, 4).ToArray()))
        End Function

        <WebMethod()>
        Public Function CheckLogin(ByVal usr As String, ByVal pwd As String) As Boolean
            Return FindClient(Catalogue(), usr, pwd) IsNot Nothing
        End Function

        <WebMethod()>
        Public Function GetVellaTix_Version() As String
            Return Catalogue().Options(0).VellaTix
        End Function

        <WebMethod()>
        Public Function GetSQLCommand(ByVal usr As String, ByVal pwd As String, ByVal IdLibraryVersion As Integer) As Data.LibraryVersionSQLDataTable
            Dim ds As Data = Catalogue()
            Dim result As New Data.LibraryVersionSQLDataTable
            If FindClient(ds, usr, pwd) IsNot Nothing Then
                For Each row As Data.LibraryVersionSQLRow In ds.LibraryVersionSQL
                    If row.IdLibraryVersion = IdLibraryVersion Then result.ImportRow(row)
                Next
            End If
            Return result
        End Function

        ''' <summary>
        ''' For a known client, the newest version of each entity that it holds (DT_EC) at a lower
        ''' version, or is licensed for (LibraryClient) and doesn't hold yet.
        ''' </summary>
        <WebMethod()>
        Public Function Check(ByVal usr As String, ByVal pwd As String, ByVal DT_EC As Data.LibraryVersionDataTable) As Data.Q_LibraryVersionDataTable
            Dim ds As Data = Catalogue()
            Dim result As New Data.Q_LibraryVersionDataTable
            Dim client As Data.ClientRow = FindClient(ds, usr, pwd)
            If client Is Nothing Then Return result

            For Each library As Data.LibraryRow In ds.Library
                Dim newest As Data.LibraryVersionRow = Nothing
                For Each version As Data.LibraryVersionRow In ds.LibraryVersion
                    If String.Equals(version.EntityName, library.EntityName, StringComparison.OrdinalIgnoreCase) AndAlso
                       (newest Is Nothing OrElse ToVersion(version.Version) > ToVersion(newest.Version)) Then newest = version
                Next
                If newest Is Nothing Then Continue For

                Dim held As Data.LibraryVersionRow = Nothing
                For Each installed As Data.LibraryVersionRow In DT_EC
                    If String.Equals(installed.EntityName, library.EntityName, StringComparison.OrdinalIgnoreCase) Then held = installed
                Next
                Dim offer As Boolean
                If held Is Nothing Then
                    offer = ds.LibraryClient.FindByIdClientEntityName(client.IdClient, library.EntityName) IsNot Nothing
                Else
                    offer = ToVersion(held.Version) < ToVersion(newest.Version)
                End If
                If Not offer Then Continue For

                Dim row As Data.Q_LibraryVersionRow = result.NewQ_LibraryVersionRow()
                row.IdLibraryVersion = newest.IdLibraryVersion
                row.EntityImage = library.EntityImage
                row.EntityName = library.EntityName
                row.EntityDescription = library.EntityDescription
                row.EntityNameParent = library.EntityNameParent
                row.EntityCode = library.EntityCode
                row.Version = newest.Version
                row.Description = newest.Description
                row.DateVersion = newest.DateVersion
                row.IdClient = client.IdClient
                row.IdType = newest.IdType
                row.FileLength = CInt(New FileInfo(FilePath(newest.FileName)).Length)
                row.FileName = newest.FileName
                row.FileContentType = newest.FileContentType
                row.UpDateType = newest.UpDateType
                result.Rows.Add(row)
            Next
            Return result
        End Function
    End Class
End Namespace
