<%@ Application Inherits="wsTetris.Global" %>
