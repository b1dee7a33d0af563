<%@ Application Language="vb" CodeBehind="Global.asax.vb" Inherits="RenvoVan.Global_asax" %>
