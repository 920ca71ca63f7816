#!/usr/bin/env bash
# Starts Remote Server Manager beside its stand-ins: builds it, lays bat/, database.exe and the
# stand-in hotel site beside the program, serves the site on this machine and prints the values to
# type on the Hotel Settings tab. The stand-ins log to stubs.log beside the program.
set -eu
cd "$(dirname "$0")/.."
dotnet build src -nologo -v q >/dev/null
out=src/bin/Debug/net48
cp -r stubs/bat stubs/database.exe "$out"/
[ -d "$out/site" ] || cp -r stubs/site "$out"/
port=${PORT:-8080}
python3 -m http.server "$port" --bind 127.0.0.1 --directory "$out/site" >/dev/null 2>&1 &
trap "kill $!" EXIT
echo "Hotel Settings tab:"
echo "  status images (all three): http://127.0.0.1:$port/status.png"
echo "  PHP status location:       http://127.0.0.1:$port/status.php"
echo "  computer name/IP:          localhost"
echo "Stand-in log: $out/stubs.log; status page: $out/site/status.php (Online or Offline)"
run=mono
[ -n "${DISPLAY:-}" ] || run="xvfb-run -a mono"
MONO_IOMAP=all $run "$out/RemoteServerManager.exe"
