<%@ Page Inherits="Stubs_SignIn" %>
