#!/usr/bin/env bash
# Builds, starts the device stand-in on 127.0.0.1:1100 and the program on the display (Xvfb :99 when none is set).
cd "$(dirname "$0")"
dotnet build LorbeLio.sln -nologo -v q -clp:ErrorsOnly || exit 1
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 & XVFB=$!; export DISPLAY=:99; sleep 2; fi
mono stubs/DeviceStandIn/bin/Debug/net48/DeviceStandIn.exe --port 1100 "$@" & STANDIN=$!
(cd LorbeLio/src/bin/Debug/net48 && mono LorbeLio.exe)
kill $STANDIN ${XVFB:-} 2>/dev/null
