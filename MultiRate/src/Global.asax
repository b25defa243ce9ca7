<%@ Application Codebehind="Global.asax.vb" Inherits="MultiRate.Global" %>
