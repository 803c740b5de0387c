<%@ WebService Language="C#" Class="wsTetris.wsTetris" %>
