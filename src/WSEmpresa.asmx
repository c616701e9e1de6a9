<%@ WebService Language="VB" Class="WSEmpresa" %>
