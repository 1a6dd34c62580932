#!/bin/sh
# Builds PELNORIX Hockey and starts it under Mono with the stand-ins from stubs/:
# libwinmm.so for the volume calls and an ALSA configuration whose output is the null device.
# Without a display it runs under Xvfb.
set -e
cd "$(dirname "$0")"
dotnet build src/BrasaDex.vbproj -nologo -v q
export ALSA_CONFIG_PATH="$PWD/stubs/asound.conf" MONO_IOMAP=all
cd src/bin/Debug/net48
if [ -n "$DISPLAY" ]; then exec mono BrasaDex.exe; else exec xvfb-run -a mono BrasaDex.exe; fi
