#!/usr/bin/env bash
# Installs what is missing, builds getPageHTML with its tests and runs them under Mono on an Xvfb display.
set -e
cd "$(dirname "$0")"
command -v mono >/dev/null && command -v xvfb-run >/dev/null || {
  apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb xauth; }
dotnet build tests
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
# The download test writes into the Documents folder: a fresh HOME keeps it out of the user's.
HOME="$(mktemp -d)" MONO_IOMAP=all xvfb-run -a mono "$runner" tests/bin/Debug/net48/GetPageHTML.Tests.dll
