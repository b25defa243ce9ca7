<%@ Application Codebehind="Global.asax.vb" Inherits="RateChange.Global" %>
