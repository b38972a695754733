<html><head><title>Opening This Week</title></head><body>
<h1>Opening This Week</h1>
<table>
<tr><td><font class="font_red_title">River of Glass</font></td></tr>
<tr><td><font class="font_red_title">The Last Lighthouse Keeper</font></td></tr>
</table>
</body></html>
