#!/usr/bin/env bash
# Builds the program, the update-server stand-in and the tests, then runs the tests under Xvfb
# with a cups-pdf printer as the default printer and the update check pointed at this machine.
set -euo pipefail
cd "$(dirname "$0")/.."
if ! lpstat -r | grep -q "scheduler is running"; then
  service cups start >/dev/null 2>&1 || cupsd
  for i in $(seq 30); do lpstat -r | grep -q "scheduler is running" && break; sleep 1; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
dotnet build stubs/UpdateServer/UpdateServer.vbproj
dotnet build tests/iBoard.Tests.vbproj
# Mono's file dialog falls back to the desktop folder after a name too long for a path.
mkdir -p ~/Desktop
export MONO_IOMAP=all http_proxy=http://127.0.0.1:18771/
xvfb-run -a -s "-screen 0 1280x1024x24" mono \
  "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/bin/Debug/net48/iBoard.Tests.dll -parallel none | tee /tmp/iboard-tests.log
awk '/Total:/ {gsub(",", ""); print $3 - $5 - $7 - $9 " passed, " $5 + $7 " failed"}' /tmp/iboard-tests.log
