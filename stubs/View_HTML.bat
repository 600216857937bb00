#!/bin/bash
# Stand-in for the model folder's View_HTML.bat: turns HTMLresults.dat of this folder into the
# page HTMLresults.html and opens it in a browser where the machine has one, else shows its text.
cd "$(dirname "$0")" || exit 1
{ echo "<html><head><title>$(basename "$PWD") - HTMLresults</title></head><body><pre>"
  sed -e 's/&/\&amp;/g' -e 's/</\&lt;/g' -e 's/>/\&gt;/g' HTMLresults.dat
  echo "</pre></body></html>"; } > HTMLresults.html
for b in x-www-browser chromium firefox; do
  command -v $b >/dev/null && exec $b HTMLresults.html
done
exec xmessage -center -file HTMLresults.dat
