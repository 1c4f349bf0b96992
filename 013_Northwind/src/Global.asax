<%@ Application Inherits="Northwind.Global" %>
