#!/usr/bin/env bash
# Starts the browser, or with "example" the browser with the 4.1 settings window open, on the
# stand-ins of stubs/: the page engine, and the update host's server as the web proxy.
set -e
cd "$(dirname "$0")"
[ -n "$DISPLAY" ] || exec xvfb-run -a -s "-screen 0 1024x768x24 -noreset" bash start.sh "$@"
dotnet build ValvaBex.slnx -v q -nologo
python3 stubs/web-server.py 8431 2>/dev/null &
trap "kill $!" EXIT
export MONO_BROWSER_ENGINE=webkit MONO_PATH=$PWD/stubs/mono-webkit/bin
export http_proxy=http://127.0.0.1:8431 no_proxy=127.0.0.1,localhost
program=001_ValvaBex0/src/bin/Debug/net48/ValvaBex0.exe
if [ "$1" = example ]; then
	program=002_ValvaBex1/example/bin/Debug/net48/ValvaBex1.Example.exe
fi
mono "$program"
