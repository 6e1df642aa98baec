#!/usr/bin/env bash
# Starts SymeTec (after ./build.sh) on $DISPLAY, with the stand-ins prepared as Windows would have
# them: a device folder for the transfer control (SREGOCETPX_DEVICE, else Device beside the program)
# and ActiveSync's AutoStartOnConnect key in the stand-in registry (WIN32_REGISTRY, else
# $HOME/.win32-registry).
set -euo pipefail
app="$(cd "$(dirname "$0")" && pwd)/003_SymeTec/src/bin/Debug/net48"
mkdir -p "${SREGOCETPX_DEVICE:-$app/Device}"
mkdir -p "${WIN32_REGISTRY:-$HOME/.win32-registry}/HKEY_LOCAL_MACHINE/SOFTWARE/Microsoft/Windows CE Services/AutoStartOnConnect"
MONO_IOMAP=all exec mono "$app/SymeTec.exe" "$@"
