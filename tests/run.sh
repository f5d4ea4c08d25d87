#!/usr/bin/env bash
# Builds the program and its tests and runs them under Mono. They need a display (Xvfb :98 is
# started when DISPLAY is unset) and the stand-ins, started here unless STAND_INS=running.
top=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$top/tests/Tests.vbproj" -nologo -v q || exit 1
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :98 -screen 0 1024x768x24 >/dev/null 2>&1 & trap "kill $!" EXIT
  export DISPLAY=:98; sleep 1
fi
[ "${STAND_INS:-}" = running ] || { bash "$top/stubs/stand-ins.sh" || exit 1; }
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472)
MONO_IOMAP=all mono "$runner/xunit.console.exe" "$top/tests/bin/Debug/net48/Tests.dll" -noshadow -parallel none | tee /tmp/dr-tests.log
rc=${PIPESTATUS[0]}
[ "${STAND_INS:-}" = running ] || bash "$top/stubs/stand-ins.sh" stop
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/dr-tests.log | tail -1 |
  { read total errors failed skipped; echo "$(( ${total:-0} - ${failed:-0} - ${errors:-0} - ${skipped:-0} )) passed, $(( ${failed:-0} + ${errors:-0} )) failed"; }
exit $rc
