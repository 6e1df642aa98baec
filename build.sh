#!/usr/bin/env bash
# Builds every part, the stand-ins in stubs/ and every test project.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build SymeTec.slnx -nologo -v q -clp:ErrorsOnly
