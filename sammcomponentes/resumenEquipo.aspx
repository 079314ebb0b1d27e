<%@ Page Inherits="samm_componentes.resumenEquipo" %>
