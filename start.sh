#!/usr/bin/env bash
# Builds the calculator and starts it here under Mono, with the stand-ins of stubs/ (README.md):
# the update-server stand-in is served on 127.0.0.1 and the UpdateServer setting points at it.
# The program runs on the display that DISPLAY names, or under xvfb-run when none is set.
set -e
here=$(cd "$(dirname "$0")" && pwd)
port=8765
dotnet build "$here/src/MightyCalculator.vbproj" -c Release -nologo -v q
out="$here/src/bin/Release/net48"
sed -i "/name=\"UpdateServer\"/{n;s#<value>.*</value>#<value>http://127.0.0.1:$port/</value>#}" "$out/MightyCalculator.exe.config"
python3 -m http.server "$port" --bind 127.0.0.1 --directory "$here/stubs/update-server" >/dev/null 2>&1 &
server=$!
trap 'kill $server' EXIT
cd "$out"
if [ -n "$DISPLAY" ]; then
  MONO_IOMAP=all mono MightyCalculator.exe "$@"
else
  MONO_IOMAP=all xvfb-run -a mono MightyCalculator.exe "$@"
fi
