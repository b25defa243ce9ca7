<%@ WebService Language="vb" Codebehind="MultiRateChange.asmx.vb" Class="MultiRate.MultiRateChange" %>
