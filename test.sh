#!/bin/sh
# Builds the three programs, the stand-ins and the tests, then runs the tests under Mono
# (on a display: start it with xvfb-run -a where there is none).
cd "$(dirname "$0")" || exit 1
dotnet build SMSengine.slnx -nologo -v q || exit 1
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
log="${TMPDIR:-/tmp}/smsengine-tests.log"
PATH="$PWD/stubs:$PATH" MONO_IOMAP=all mono --debug "$runner" tests/bin/Debug/net48/SMSengine.Tests.dll -noshadow -parallel none -verbose > "$log" 2>&1
status=$?
cat "$log"
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' "$log" | tail -1 |
    { read total errors failed skipped; echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed"; }
exit $status
