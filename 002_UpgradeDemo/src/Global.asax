<%@ Application Inherits="UpgradeDemo.Global" %>
