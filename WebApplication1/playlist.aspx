<%@ Page Language="C#" AutoEventWireup="false" Inherits="WebApplication1.Playlist" %>
<!DOCTYPE html>
<html>
<head><title>JaldaLia Playlist</title></head>
<body>
  <form id="form1" runat="server">
    <p><asp:HyperLink ID="linkKoleksi" runat="server" NavigateUrl="~/Default.aspx" Text="Remote" />
       <asp:HyperLink ID="linkKoleksi1" runat="server" NavigateUrl="~/playlist.aspx" Text="Playlist" /></p>
    <p><asp:Label ID="Label1" runat="server" Text="Search" />
       <asp:TextBox ID="tbSearch" runat="server" AutoPostBack="true" />
       <asp:Label ID="lbSearch" runat="server" Visible="false" />
       <asp:ImageButton ID="ibHapusCari" runat="server" ImageUrl="~/Resources/Penghapus.png" AlternateText="Clear search" Visible="false" />
       <asp:ImageButton ID="ibPopular" runat="server" ImageUrl="~/Resources/popular.png" AlternateText="Popular" />
       <asp:ImageButton ID="ibRecent" runat="server" ImageUrl="~/Resources/recent.png" AlternateText="Recent" /></p>
    <table id="tb1" runat="server">
      <tr><td><asp:HyperLink ID="hl1" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl2" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl3" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl4" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl5" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl6" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl7" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl8" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl9" runat="server" /></td></tr>
      <tr><td><asp:HyperLink ID="hl10" runat="server" /></td></tr>
    </table>
    <p><asp:HyperLink ID="hFirst" runat="server" NavigateUrl="~/playlist.aspx?perintah=nav301" Text="First" />
       <asp:HyperLink ID="hPrev" runat="server" NavigateUrl="~/playlist.aspx?perintah=nav302" Text="Prev" />
       <asp:HyperLink ID="hNext" runat="server" NavigateUrl="~/playlist.aspx?perintah=nav303" Text="Next" />
       <asp:HyperLink ID="hLast" runat="server" NavigateUrl="~/playlist.aspx?perintah=nav304" Text="Last" /></p>
    <p>Playlist <asp:ImageButton ID="ibKosong" runat="server" ImageUrl="~/Resources/Bin.png" AlternateText="Empty playlist" /></p>
    <div><asp:HyperLink ID="hpl1" runat="server" /></div>
    <div><asp:HyperLink ID="hpl2" runat="server" /></div>
    <div><asp:HyperLink ID="hpl3" runat="server" /></div>
    <div><asp:HyperLink ID="hpl4" runat="server" /></div>
    <div><asp:HyperLink ID="hpl5" runat="server" /></div>
    <div><asp:HyperLink ID="hpl6" runat="server" /></div>
    <div><asp:HyperLink ID="hpl7" runat="server" /></div>
    <div><asp:HyperLink ID="hpl8" runat="server" /></div>
    <div><asp:HyperLink ID="hpl9" runat="server" /></div>
    <div><asp:HyperLink ID="hpl10" runat="server" /></div>
  </form>
</body>
</html>
