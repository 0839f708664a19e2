<%@ WebService Language="C#" CodeBehind="ZalrovelWebServer.asmx.cs" Class="ZalroVel_Web_Service.ZalrovelWebService" %>
