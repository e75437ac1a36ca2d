<%@ WebService Language="VB" Class="VellaTix.UpdateServer.WS_EntityUpdate, UpdateServer" %>
