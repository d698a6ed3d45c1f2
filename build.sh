#!/usr/bin/env bash
# Builds every part that is in W23AC.slnx (Release, net48) and runs all tests under Mono.
# Prints one line "N passed, N failed"; exits non-zero on a build error or a failed test.
set -eu
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build W23AC.slnx -c Release -nologo -v q -clp:ErrorsOnly
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
results=$(mktemp -d)
status=0
for dll in tests/*/bin/Release/net48/*.Tests.dll; do
  name=$(basename "$dll" .dll)
  # Mono now and then aborts in libgdiplus (a double free deleting a font) before any result is written;
  # a runner that ends without its results is run once more.
  for try in 1 2; do
    rc=0
    (cd "$(dirname "$dll")" && MONO_DEBUG=no-gdb-backtrace xvfb-run -a timeout -k 30 1800 mono "$runner" "$(basename "$dll")" -noshadow -parallel none -xml "$results/$name.xml") || rc=$?
    [ -s "$results/$name.xml" ] && break
    echo "$name: the test runner ended without results (exit $rc)"
  done
  [ "$rc" -eq 0 ] || status=1
done
python3 - "$results" <<'PY'
import glob, sys, xml.etree.ElementTree as ET
p = f = 0
for x in glob.glob(sys.argv[1] + "/*.xml"):
    for a in ET.parse(x).getroot().iter("assembly"):
        p += int(a.get("passed", 0)); f += int(a.get("failed", 0)) + int(a.get("errors", 0) or 0)
print(f"{p} passed, {f} failed")
PY
exit $status
