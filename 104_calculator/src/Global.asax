<%@ Application Inherits="calculator.Global" %>
