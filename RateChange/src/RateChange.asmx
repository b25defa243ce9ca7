<%@ WebService Language="vb" Codebehind="RateChange.asmx.vb" Class="RateChange.RateChange" %>
