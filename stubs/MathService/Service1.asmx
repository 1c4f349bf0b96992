<%@ WebService Class="MathService.Service1" %>
