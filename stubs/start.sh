#!/usr/bin/env bash
# Builds the program, starts the stand-ins (stand-ins.sh), points the program's web service and
# DNS settings at them, puts the browser stand-in (explorer) first on PATH and starts the program,
# under Xvfb on :99 when no DISPLAY is set. The stand-ins stop when the program ends.
top=$(cd "$(dirname "$0")/.." && pwd)
dotnet build "$top/src/App.vbproj" -nologo -v q || exit 1
bash "$top/stubs/stand-ins.sh" || exit 1
trap 'bash "$top/stubs/stand-ins.sh" stop' EXIT
out=$top/src/bin/Debug/net48
sed -i -e 's#<value>http://www.obvinex.example/</value>#<value>http://127.0.0.1:8765/</value>#' \
  -e '/name="dnsServer"/,/<\/setting>/ s#<value */>#<value>127.0.0.1:5300</value>#' "$out/App.exe.config"
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1024x768x24 >/dev/null 2>&1 & xvfb=$!
  trap 'kill $xvfb; bash "$top/stubs/stand-ins.sh" stop' EXIT
  export DISPLAY=:99
  echo "No DISPLAY: the program runs under Xvfb on :99."
fi
PATH="$top/stubs:$PATH" MONO_IOMAP=all mono "$out/App.exe"
