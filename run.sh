#!/usr/bin/env bash
# Builds and starts the program with the stand-ins: the news site (stubs/NewsSite, as the
# program's HTTP proxy), the printer (CUPS' PDF printer) and the browser (stubs/browser).
# NEWS_PAGES names another folder of news pages.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/src/CanadianStockTracker.vbproj"
dotnet build "$root/stubs/NewsSite/NewsSite.vbproj"
tmp=$(mktemp -d)
mono "$root/stubs/NewsSite/bin/Debug/net48/NewsSite.exe" 0 "${NEWS_PAGES:-$root/stubs/NewsSite}" > "$tmp/site" &
site=$!
trap 'kill $site; rm -rf "$tmp"' EXIT
until [ -s "$tmp/site" ]; do sleep 0.1; done
export http_proxy=$(cat "$tmp/site")
sed -i 's/^#* *Label .*/Label 1/' /etc/cups/cups-pdf.conf
pgrep -x cupsd > /dev/null || cupsd
lpstat -p PDF > /dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_noopt.ppd -E
lpadmin -d PDF
page="$tmp/bin/http:/asmptechnologies.example/shareware/paypal"
mkdir -p "$page"
ln -s "$root/stubs/browser" "$page/paycanadianstocktracker.html"
export PATH="$tmp/bin:$PATH"
cd "$root/src/bin/Debug/net48"
mono CanadianStockTracker.exe
