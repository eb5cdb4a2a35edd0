#!/bin/bash
# Builds and runs the tests (xunit under mono, under Xvfb where there is no display).
set -e
cd "$(dirname "$0")/.."
bash scripts/setup.sh
dotnet build -nologo -v q tests/Platform.Tests/Platform.Tests.vbproj
export MONO_IOMAP=all LD_PRELOAD=$PWD/stubs/bin/ptyserial.so
runner=$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
cd tests/Platform.Tests/bin/Debug/net48
if [ -z "$DISPLAY" ]; then x="xvfb-run -a"; else x=""; fi
set +e
out=$(mktemp)
$x mono "$runner" Platform.Tests.dll -noappdomain | tee $out
rc=${PIPESTATUS[0]}
awk '/Total:/ { for (i = 1; i <= NF; i++) { if ($i == "Total:") t = $(i+1); if ($i == "Failed:") f = $(i+1); if ($i == "Errors:") e = $(i+1) } }
     END { t += 0; f += 0; e += 0; printf "%d passed, %d failed\n", t - f - e, f + e }' $out
# Mono's WinForms may crash at exit, finalizing a control once the display is closed: after a
# whole run, the runner's summary decides.
if [ $rc -ne 0 ] && grep -q "Total: [0-9]*, Errors: 0, Failed: 0" $out; then rc=0; fi
exit $rc
