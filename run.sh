#!/bin/bash
# bash run.sh test   installs what is missing, builds, runs the tests
# bash run.sh start  builds and starts PoiCarte under the current DISPLAY
set -e
cd "$(dirname "$0")"
root=$PWD
case "$1" in
  test) project=tests/PoiBaseJscript.Tests.vbproj; out=tests/bin/Release/net48; run="xvfb-run -a mono PoiBaseJscript.Tests.exe" ;;
  start) project=src/PoiBaseJscript.vbproj; out=src/bin/Release/net48; run="env LANG=fr_FR.UTF-8 mono PoiBaseJscript.exe" ;;
  *) echo "usage: bash run.sh test|start"; exit 2 ;;
esac
need=""
for p in mono-complete xvfb xauth gcc; do dpkg -s $p >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
mkdir -p stubs/bin
gcc -shared -fPIC -o stubs/bin/libshell32.so stubs/shell32.c
dotnet build -nologo -v q -c Release stubs/Geocoder/Geocoder.vbproj -o stubs/bin/geocoder
dotnet build -nologo -v q -c Release $project
# the stand-ins: the shell through LD_LIBRARY_PATH, the geocoder through http_proxy
export GEOCODER_PORT=${GEOCODER_PORT:-8642}
mono stubs/bin/geocoder/Geocoder.exe &
geocoder=$!
trap 'kill $geocoder 2>/dev/null' EXIT
for i in $(seq 50); do (echo > /dev/tcp/127.0.0.1/$GEOCODER_PORT) 2>/dev/null && break; sleep 0.2; done
cd $out
MONO_IOMAP=all LD_LIBRARY_PATH="$root/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}" http_proxy=http://127.0.0.1:$GEOCODER_PORT $run
