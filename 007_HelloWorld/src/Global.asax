<%@ Application Inherits="HelloWorld.Global" %>
