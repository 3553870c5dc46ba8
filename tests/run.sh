#!/usr/bin/env bash
# Builds the program and its tests and runs the tests under Mono (under Xvfb where there is no display).
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/CymeLin.Tests/CymeLin.Tests.vbproj -nologo -v q
# The camera stand-in, which ControllerTests.vb starts on 127.0.0.1:18014.
dotnet build stubs/camstub/camstub.vbproj -c Release -nologo -v q
source tests/bus.sh
runner="$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all MONO_REGISTRY_PATH="$(mktemp -d)" LD_PRELOAD="$bus_preload"
cd tests/CymeLin.Tests/bin/Debug/net48
# The runner sits beside the program, so that Application.StartupPath is where its data files are.
cp "$(dirname "$runner")"/* .
runner=xunit.console.exe
ausgabe=$(mktemp)
status=0
if [ -n "${DISPLAY:-}" ]; then mono "$runner" CymeLin.Tests.dll | tee "$ausgabe" || status=$?
else xvfb-run -a -s '-screen 0 1280x1024x24' mono "$runner" CymeLin.Tests.dll | tee "$ausgabe" || status=$?; fi
# The plain closing line: N passed, N failed.
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2 \3/p' "$ausgabe" | { read -r t e f; echo "xunit: $((t - e - f)) passed, $((e + f)) failed"; }
exit $status
