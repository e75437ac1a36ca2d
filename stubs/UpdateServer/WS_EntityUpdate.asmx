<%-- Stand-in for the vendor update server's web service: the class is precompiled in bin/UpdateServer.dll. --%>
<%@ WebService Language="VB" Class="VellaTix.UpdateServer.WS_EntityUpdate, UpdateServer" %>
