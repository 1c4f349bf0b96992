<%@ Application Inherits="Registration.Global" %>
