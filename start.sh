#!/usr/bin/env bash
# Builds FreeDVDRipper and starts it with the stand-ins of stubs/: the web services stand-in on
# 127.0.0.1 (reached through http_proxy), and dvdid and explorer on PATH. Without a display it
# runs under Xvfb. WEBAPI_PORT and WEBAPI_VERSION (the version that the update check reports)
# may be set; extra arguments go to the web stand-in (a movie-data file).
set -e
cd "$(dirname "$0")"
dotnet build FreeDVDRipper.slnx -nologo -v quiet > /dev/null
port=${WEBAPI_PORT:-8642}
mono stubs/webapi/bin/Debug/net48/webapi.exe "$port" "${WEBAPI_VERSION:-2.57.0.0}" "$@" &
webapi=$!
trap 'kill $webapi' EXIT
export http_proxy=http://127.0.0.1:$port
export PATH="$PWD/stubs/dvdid/bin/Debug/net48:$PWD/stubs/explorer/bin/Debug/net48:$PATH"
export MONO_IOMAP=all
export FONTCONFIG_FILE="$PWD/fonts.conf"
app=FreeDVDRipper/src/bin/Debug/net48/FreeDVDRipper.exe
if [ -n "$DISPLAY" ]; then
    mono "$app"
else
    xvfb-run -a -s "-screen 0 1024x768x24" mono "$app"
fi
