#!/usr/bin/env bash
# ./run.sh test   builds the program, the site stand-in and the tests, and runs the tests
# ./run.sh start  builds them and starts the program against the site stand-in
set -euo pipefail
cd "$(dirname "$0")"
top=$PWD
dotnet build -v q -nologo tests/GodHand.Tests.vbproj
dotnet build -v q -nologo stubs/AuctionSite/AuctionSite.vbproj
dotnet build -v q -nologo stubs/MonoWebKit/MonoWebKit.vbproj

# What this script started (the site stand-in, Xvfb, openbox) ends with it; it exits with the tests' or the program's status.
trap 'kill $(jobs -p) 2>/dev/null || true' EXIT
# The site stand-in, reached as an HTTP proxy so the program's own URLs stay.
port=${SITE_PORT:-18080}
if ! curl -s -o /dev/null -x "http://127.0.0.1:$port" http://auctions.yahoo.co.jp/jp/0-all.html; then
  mono stubs/AuctionSite/bin/Debug/net48/AuctionSite.exe "$port" >/dev/null 2>&1 &
  for _ in $(seq 50); do
    curl -s -o /dev/null -x "http://127.0.0.1:$port" http://auctions.yahoo.co.jp/jp/0-all.html && break
    sleep 0.2
  done
fi
export http_proxy="http://127.0.0.1:$port" HTTP_PROXY="http://127.0.0.1:$port"
# The Japanese UI font the forms were laid out for.
export FONTCONFIG_FILE="$top/desktop/fonts.conf"
# No display: Xvfb, with a window manager that activates new windows as a desktop does
# (Debian's openbox settings, with focus given to every new window).
if [ -z "${DISPLAY:-}" ]; then
  n=77; while [ -e /tmp/.X11-unix/X$n ]; do n=$((n + 1)); done
  Xvfb :$n -screen 0 1280x1024x24 >/dev/null 2>&1 &
  export DISPLAY=:$n
  sleep 1
  rc=$(mktemp --suffix=.xml)
  sed 's|</applications>|<application class="*"><focus>yes</focus></application></applications>|' /etc/xdg/openbox/rc.xml >"$rc"
  openbox --config-file "$rc" >/dev/null 2>&1 &
  sleep 1
fi
# MONO_BROWSER_ENGINE: Mono's WebBrowser takes its engine from mono-webkit.dll, the renderer stand-in.
export MONO_IOMAP=all MONO_BROWSER_ENGINE=webkit PATH="$top/stubs/bin:$PATH"

case "${1:-start}" in
  test)
    runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
    timeout 1800 mono "$runner" tests/bin/Debug/net48/GodHand.Tests.dll -parallel none -noshadow -noappdomain -xml tests/bin/results.xml "${@:2}" || true
    python3 - <<'PY'
import xml.etree.ElementTree as E, sys
a = E.parse('tests/bin/results.xml').getroot().find('assembly')
p, f = int(a.get('passed')), int(a.get('failed')) + int(a.get('errors', 0))
print(f"{p} passed, {f} failed")
sys.exit(1 if f or not p else 0)
PY
    ;;
  start)
    mono src/bin/Debug/net48/GodHand.exe ;;
esac
