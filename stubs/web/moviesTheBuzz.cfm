<html><head><title>The Buzz</title></head><body>
<h1>The Buzz</h1>
<table>
<tr><td><font class="font_red_title">Echoes in the Valley</font></td></tr>
<tr><td><font class="font_red_title">Salt and Stone</font></td></tr>
</table>
</body></html>
