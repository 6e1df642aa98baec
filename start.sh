#!/usr/bin/env bash
# Starts SymeTec (after ./build.sh) on $DISPLAY, from SYMETEC_DIR (else the build's output), with
# the stand-ins prepared as Windows would have them: a device folder for the transfer control
# (SREGOCETPX_DEVICE, else Device beside the program) and ActiveSync's AutoStartOnConnect key in the
# stand-in registry (WIN32_REGISTRY, else $HOME/.win32-registry).
set -euo pipefail
app="${SYMETEC_DIR:-$(cd "$(dirname "$0")" && pwd)/SymeTec/src/bin/Debug/net48}"
mkdir -p "${SREGOCETPX_DEVICE:-$app/Device}"
mkdir -p "${WIN32_REGISTRY:-$HOME/.win32-registry}/HKEY_LOCAL_MACHINE/SOFTWARE/Microsoft/Windows CE Services/AutoStartOnConnect"
# Mono names another process after its executable file: run through a copy of mono called SymeTec,
# the program's process bears its name, as on Windows, and a second copy finds the first by it.
[ -x "$app/SymeTec" ] || cp "$(readlink -f "$(command -v mono)")" "$app/SymeTec"
MONO_IOMAP=all exec "$app/SymeTec" "$app/SymeTec.exe" "$@"
