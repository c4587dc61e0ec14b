<%@ Page Language="C#" AutoEventWireup="false" Inherits="WebApplication1._Default" %>
<!DOCTYPE html>
<html>
<head><title>JaldaLia Remote</title></head>
<body>
  <form id="form1" runat="server">
    <p><asp:HyperLink ID="linkKoleksi" runat="server" NavigateUrl="~/playlist.aspx" Text="Collection" />
       <asp:HyperLink ID="linkKoleksi1" runat="server" NavigateUrl="~/playlist.aspx" Text="Playlist" /></p>
    <p><asp:ImageButton ID="BTPrev" runat="server" ImageUrl="~/Resources/Prev.png" AlternateText="Previous" />
       <asp:ImageButton ID="BTPlayPause" runat="server" ImageUrl="~/Resources/Play.png" AlternateText="Play/Pause" />
       <asp:ImageButton ID="BTNext" runat="server" ImageUrl="~/Resources/Nextt.png" AlternateText="Next" /></p>
    <p><asp:ImageButton ID="BTLeft" runat="server" ImageUrl="~/Resources/Kiri.png" AlternateText="Left" />
       <asp:ImageButton ID="BTCenter" runat="server" ImageUrl="~/Resources/center.png" AlternateText="Center" />
       <asp:ImageButton ID="BTRight" runat="server" ImageUrl="~/Resources/Kanan.png" AlternateText="Right" /></p>
    <p><asp:ImageButton ID="BTMute" runat="server" ImageUrl="~/Resources/Mute.png" AlternateText="Mute" />
       <asp:ImageButton ID="BTVolDec" runat="server" ImageUrl="~/Resources/VolumeMin.png" AlternateText="Volume down" />
       <asp:ImageButton ID="BTVolInc" runat="server" ImageUrl="~/Resources/VolumePlus.png" AlternateText="Volume up" /></p>
    <p><asp:ImageButton ID="BTFlat" runat="server" ImageUrl="~/Resources/Mol.png" AlternateText="Flat" />
       <asp:ImageButton ID="BTNatural" runat="server" ImageUrl="~/Resources/Natural.png" AlternateText="Natural" />
       <asp:ImageButton ID="BTSharp" runat="server" ImageUrl="~/Resources/Kres.png" AlternateText="Sharp" /></p>
  </form>
</body>
</html>
