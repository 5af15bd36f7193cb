#!/usr/bin/env bash
# Starts RenvaLin: PostgreSQL and the SQL Server stand-in (with the schema loaded), then the program under mono.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/RenvaLin.vbproj -nologo -v q -clp:ErrorsOnly
bash stubs/SqlServer/start.sh
cd src/bin/Debug
if [ -z "${DISPLAY:-}" ]; then exec env MONO_IOMAP=all xvfb-run -a mono RenvaLin.exe; fi
exec env MONO_IOMAP=all mono RenvaLin.exe
