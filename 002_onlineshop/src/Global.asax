<%@ Application Inherits="online_shop.Global" %>
