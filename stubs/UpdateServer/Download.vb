' Stand-in for the vendor's download page (page/_utility/action.aspx?type=LIBRARYVERSION&IdLibraryVersion=N&usr=U):
' answers with the bytes of that version's file from files/.
Imports VellaTix.ws_entityupdate

Namespace UpdateServer
    Public Class Download
        Implements IHttpHandler

        Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
            Get
                Return True
            End Get
        End Property

        Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
            Dim ds As Data = WS_EntityUpdate.Catalogue()
            Dim version As Data.LibraryVersionRow = Nothing
            Dim id As Integer
            If context.Request("type") = "LIBRARYVERSION" AndAlso Integer.TryParse(context.Request("IdLibraryVersion"), id) Then
                version = ds.LibraryVersion.FindByIdLibraryVersion(id)
            End If
            Dim known As Boolean = False
            For Each client As Data.ClientRow In ds.Client
                known = known OrElse (client.Actived AndAlso client.Usr = context.Request("usr"))
            Next
            If version Is Nothing OrElse Not known Then
                context.Response.StatusCode = 404
                Return
            End If
            context.Response.ContentType = version.FileContentType
            context.Response.WriteFile(WS_EntityUpdate.FilePath(version.FileName))
        End Sub
    End Class
End Namespace
