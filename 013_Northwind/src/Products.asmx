<%@ WebService Class="Northwind.ProductManager" %>
