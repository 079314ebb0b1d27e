<%@ Control Inherits="samm_componentes.controles_equ_inc_resumenEquipo" %>
<asp:GridView ID="grd" runat="server" />
