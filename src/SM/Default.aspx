<%@ Page MasterPageFile="~/SM/SMHome.master" %>
<asp:Content ContentPlaceHolderID="Masterhead" runat="server"><meta name="description" content="Sales and Marketing home" /></asp:Content>
<asp:Content ContentPlaceHolderID="DoctorContentPlaceHolder" runat="server"><p>Welcome to Sales and Marketing.</p></asp:Content>
