<%@ Application Inherits="ListBox_01.Global" %>
