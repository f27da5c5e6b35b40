#!/bin/bash
# Builds AlbeTia with its stand-ins and tests.
#   bash build.sh        build only
#   bash build.sh test   build, then run the NUnit tests under Mono (in Xvfb when there is no display)
#   bash build.sh run    build, then start the program under Mono (in Xvfb when there is no display)
set -e
cd "$(dirname "$0")"
dotnet build tests/AlbeTia.Tests/AlbeTia.Tests.vbproj -nologo -v q
export MONO_IOMAP=all
X=""
# -noreset: without it Xvfb resets when its first client leaves, and a window opened at that moment finds no display.
[ -z "$DISPLAY" ] && X="xvfb-run -a -s -screen\ 0\ 1280x1024x24\ -noreset"
# The host as Windows has it: a printer (CUPS' PDF printer).
if [ -n "$1" ]; then
  pgrep -x cupsd >/dev/null || cupsd
  lpstat -v PDF >/dev/null 2>&1 || { lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd; lpadmin -d PDF; }
fi
case "$1" in
  test)
    # In-process from the tests' folder, so Application.StartupPath is the folder of the program's data.
    cd tests/AlbeTia.Tests/bin/Debug/net48
    cp -rn ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/* .
    eval $X mono nunit3-console.exe AlbeTia.Tests.dll --inprocess --noheader ;;
  run)
    cd src/bin/Debug/net48
    eval $X mono AlbeTia.exe ;;
esac
