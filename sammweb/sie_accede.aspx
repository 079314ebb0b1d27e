<%@ Page Inherits="samm_web.forms_publica_sie_accede" AutoEventWireup="false" %>
<form id="form1" runat="server" />
