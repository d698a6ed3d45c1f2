#!/usr/bin/env bash
# Builds every part that is in W23AC.slnx (Release, net48) and runs all tests under Mono.
# Prints the failed tests' names, then one line "N passed, N failed"; exits non-zero on a build error,
# a failed test or a part of the tests that never gave results.
set -eu
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build W23AC.slnx -c Release -nologo -v q -clp:ErrorsOnly
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
results=$(mktemp -d)
trap 'rm -rf "$results"' EXIT
status=0
# Mono now and then aborts natively in libgdiplus (heap corruption freeing a font on the finalizer
# thread, or in XGetGeometry) and the runner dies before it writes any result. So each test class runs
# in a runner of its own, and one more runs every test outside those classes (none, unless the list
# missed one), so that each test runs exactly once; only a runner that ends without its results is run
# again. An abort then costs one class, not the whole run. The runners go one after another: the tests
# write beside the exe.
for dll in tests/*/bin/Release/net48/*.Tests.dll; do
  name=$(basename "$dll" .dll)
  # The classes that hold xunit tests, by reflection (the C# shell prints an error rather than failing).
  classes=$(cd "$(dirname "$dll")" && csharp -e "foreach (var t in System.Reflection.Assembly.LoadFrom(\"$name.dll\").GetTypes())
    if (!t.IsAbstract && t.GetMethods().Any(m => m.GetCustomAttributesData().Any(a => a.AttributeType.FullName.StartsWith(\"Xunit.\")))) print(t.FullName);" 2>&1 |
    grep -E '^[A-Za-z_][A-Za-z0-9_.+]*$') || true
  chunks=() rest=()
  for c in $classes; do chunks+=("-class $c") rest+=(-noclass "$c"); done
  chunks+=("${rest[*]-}")
  for i in "${!chunks[@]}"; do
    xml=$results/$name.$i.xml
    case ${chunks[$i]} in -class*) what=${chunks[$i]#-class } ;; *) what="$name, the rest" ;; esac
    echo "== $what"
    for try in 1 2 3; do
      # -quiet: only failures are shown; sed drops the byte order marks the runner prints, which would
      # otherwise run into the next line.
      # shellcheck disable=SC2086 # a chunk is its filter options, split on blanks
      (cd "$(dirname "$dll")" && MONO_DEBUG=no-gdb-backtrace xvfb-run -a timeout -k 30 600 mono "$runner" "$name.dll" -noshadow -parallel none -nologo -quiet ${chunks[$i]} -xml "$xml") 2>&1 |
        sed 's/\xEF\xBB\xBF//g'; rc=${PIPESTATUS[0]}
      grep -q '</assemblies>' "$xml" 2>/dev/null && break
      echo "$what: the test runner ended without results (exit $rc), try $try of 3"
      rm -f "$xml"
    done
    [ -f "$xml" ] || { echo "$what: no results after 3 tries; its tests are missing from the count"; status=1; }
  done
done
# Counts come from the results, a chunk's exit code aside (a failed test or error is in its XML).
python3 - "$results" <<'PY' || status=1
import glob, sys, xml.etree.ElementTree as ET
p = f = 0
for x in sorted(glob.glob(sys.argv[1] + "/*.xml")):
    root = ET.parse(x).getroot()
    for a in root.iter("assembly"):
        p += int(a.get("passed", 0)); f += int(a.get("failed", 0)) + int(a.get("errors", 0) or 0)
    for t in root.iter("test"):
        if t.get("result") == "Fail": print("FAILED:", t.get("name"))
    for e in root.iter("error"):
        print("ERROR:", e.get("name") or e.get("type"), (e.findtext("failure/message") or "").strip())
print(f"{p} passed, {f} failed")
sys.exit(1 if f else 0)
PY
exit $status
