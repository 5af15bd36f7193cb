#!/usr/bin/env bash
# Builds RenvaLin, its stand-ins and tests, starts the database side, and runs the tests under Xvfb.
# The last line is "N passed, N failed"; the exit code is non-zero when the build breaks or a test fails.
set -uo pipefail
cd "$(dirname "$0")"
dotnet build tests/RenvaLin.Tests.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
if [ -f stubs/SqlServer/start.sh ]; then bash stubs/SqlServer/start.sh src/Schema.sql || exit 1; fi
out=$(mktemp -d)
MONO_IOMAP=all xvfb-run -a mono "$(cat tests/bin/Debug/runner.path)" tests/bin/Debug/RenvaLin.Tests.dll \
  -noshadow -noappdomain -parallel none -xml "$out/results.xml" "$@"
rc=$?
[ -f "$out/results.xml" ] || { echo "0 passed, 1 failed"; exit 1; }
python3 - "$out/results.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
a = ET.parse(sys.argv[1]).getroot().find('assembly')
t, f, e, s = (int(a.get(k, 0)) for k in ('total', 'failed', 'errors', 'skipped'))
print(f"{t - f - e - s} passed, {f + e} failed" + (f", {s} skipped" if s else ""))
PY
exit $rc
