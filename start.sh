#!/usr/bin/env bash
# Builds getPageHTML and starts it under Mono, with the news stand-in (stubs/news-server.sh) serving its API.
set -e
cd "$(dirname "$0")"
command -v mono >/dev/null && command -v xvfb-run >/dev/null || {
  apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth; }
dotnet build src
out=src/bin/Debug/net48
sed -i 's#<value>.*api\.xml</value>#<value>http://127.0.0.1:8765/programs/getpagehtml/api.xml</value>#' $out/GetPageHTML.exe.config
stubs/news-server.sh & server=$!
trap 'kill $server' EXIT
sleep 1
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then mono $out/GetPageHTML.exe; else xvfb-run -a mono $out/GetPageHTML.exe; fi
