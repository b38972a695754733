<html><head><title>Coming Soon</title></head><body>
<h1>Coming Soon</h1>
<table>
<tr><td><font class="font_red_title">Northern Lines</font></td></tr>
<tr><td><font class="font_red_title">A Winter Garden</font></td></tr>
<tr><td><font class="font_red_title">The Clockmaker's Son</font></td></tr>
</table>
</body></html>
