<%@ Application Inherits="MathService.Global" %>
