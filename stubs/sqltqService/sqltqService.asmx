<%@ WebService Language="VB" Class="sqltqService.Service1" %>
