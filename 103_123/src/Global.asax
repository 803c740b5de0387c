<%@ Application Inherits="예제_12_3.Global" %>
