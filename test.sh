#!/usr/bin/env bash
# Builds the plug-in, the stand-ins, the host example and the tests, then runs the tests under
# Mono in a virtual X display, with a fresh home folder for isolated storage and the log.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build tests/ACTtranslator2011.Tests.vbproj -nologo -v quiet
dotnet build example/HostExample.vbproj -nologo -v quiet
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
home=$(mktemp -d)
set +e
HOME="$home" MONO_IOMAP=all timeout 900 xvfb-run -a mono "$runner" tests/bin/Debug/net48/ACTtranslator2011.Tests.dll -parallel none | tee "$home/run.log"
status=${PIPESTATUS[0]}
set -e
# The runner's summary "Total: T, Errors: E, Failed: F, Skipped: S" as a plain closing line.
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$home/run.log" |
    awk '{ print $1 - $2 - $3 - $4 " passed, " $2 + $3 " failed, " $4 " skipped" }'
exit "$status"
