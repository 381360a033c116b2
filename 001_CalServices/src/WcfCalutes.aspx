<%@ Page Language="C#" AutoEventWireup="true" CodeBehind="WcfCalutes.aspx.cs" Inherits="CalServices.WcfCalutes" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">

<html xmlns="http://www.w3.org/1999/xhtml" >
<head id="Head1" runat="server">
    <title>WcfCalutes</title>
</head>
<body>
    <form id="form1" runat="server">
    <div>
        <asp:TextBox ID="TextBox1" runat="server"></asp:TextBox>
        <asp:TextBox ID="TextBox2" runat="server"></asp:TextBox>
        <asp:TextBox ID="TextBox3" runat="server"></asp:TextBox><br />
        <asp:Button ID="Button1" runat="server" OnClick="Button1_Click" Text="+" />
        <asp:Button ID="Button2" runat="server" OnClick="Button2_Click" Text="-" />
        <asp:Button ID="Button3" runat="server" OnClick="Button3_Click" Text="*" />
        <asp:Button ID="Button4" runat="server" OnClick="Button4_Click" Text="/" />
        <asp:Button ID="Button5" runat="server" OnClick="Button5_Click" Text="%" /></div>
    </form>
</body>
</html>
