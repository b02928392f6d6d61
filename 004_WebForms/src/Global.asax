<%@ Application Inherits="WebForms.Global" %>
