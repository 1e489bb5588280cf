#!/usr/bin/env bash
# Builds everything and runs all the tests under Mono (and Xvfb where there is no display), with
# the stand-ins of stubs/.
set -e
cd "$(dirname "$0")"
[ -n "$DISPLAY" ] || exec xvfb-run -a -s "-screen 0 1024x768x24 -noreset" bash test.sh
dotnet build ValvaBex.slnx
packages=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
runner=$packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
web=$(mktemp -d)
cp -r stubs/web/. "$web"
python3 stubs/web-server.py 8431 "$web" 2>/dev/null &
trap "kill $!" EXIT
export HOME=$(mktemp -d) STUB_WEB=$web MONO_BROWSER_ENGINE=webkit MONO_PATH=$PWD/stubs/mono-webkit/bin
export http_proxy=http://127.0.0.1:8431 no_proxy=127.0.0.1,localhost
status=0
for tests in ${TESTS:-001_ValvaBex0/tests/bin/Debug/net48/ValvaBex0.Tests.dll 002_ValvaBex1/tests/bin/Debug/net48/ValvaBex1.Tests.dll}; do
	mono "$runner" "$tests" -noappdomain || status=1
done
exit $status
