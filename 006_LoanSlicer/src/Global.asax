<%@ Application Inherits="LoanSlicer.Global" %>
