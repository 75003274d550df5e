#!/usr/bin/env bash
# Stand-in for getPageHTML's news server: a static file server on 127.0.0.1:8765 for stubs/news,
# whose api.xml names the freshly built program (src/bin/Debug/net48/GetPageHTML.exe) as the newest download.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
cp "$here/../src/bin/Debug/net48/GetPageHTML.exe" "$here/news/programs/getpagehtml/getPageHTML.exe"
exec python3 -m http.server 8765 --bind 127.0.0.1 --directory "$here/news"
