<html><head><title>Now Playing</title></head><body>
<h1>Now Playing</h1>
<table>
<tr><td><font class="font_red_title">The Quiet Harbour</font></td></tr>
<tr><td><font class="font_red_title">Midnight Orchard</font></td></tr>
<tr><td><font class="font_red_title">Paper Lanterns</font></td></tr>
</table>
</body></html>
