<%@ WebService Language="C#" Class="MathService.MathService" %>
