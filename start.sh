#!/bin/bash
# Builds ATV Player 3, puts the stand-ins of stubs/ in place and starts the player under Mono (in Xvfb
# where no display is set). "start.sh test" runs the tests instead, in a fresh home folder.
set -e
cd "$(dirname "$0")"
out=src/bin/Debug/net48
dotnet build tests/ATVPlayer3.Tests.vbproj -nologo -v q
mkdir -p /opt/ATV-Monitor2012
cp $out/nsvenc.exe /opt/ATV-Monitor2012/nsvenc.exe
export MONO_IOMAP=all PATH="$PWD/$out:$PATH"
if [ "$1" = test ]; then
    runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
    export HOME=$(mktemp -d)
    exec xvfb-run -a mono "$runner" tests/bin/Debug/net48/ATVPlayer3.Tests.dll -parallel none -noshadow $XUNIT_OPTIONS
fi
[ -d "$HOME/ATV-config" ] || cp -r ATV-config "$HOME/ATV-config"
cp $out/i_view32.exe "$HOME/ATV-config/i_view32.exe"
python3 stubs/relay.py 8091 & relay=$!
export http_proxy=http://127.0.0.1:8091
trap 'kill $relay' EXIT
if [ -n "$DISPLAY" ]; then mono $out/ATVPlayer3.exe; else xvfb-run -a mono $out/ATVPlayer3.exe; fi
