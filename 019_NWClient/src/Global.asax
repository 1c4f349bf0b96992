<%@ Application Inherits="NWClient.Global" %>
