#!/usr/bin/env bash
# Builds the solution and runs the tests with xunit's net48 console runner under mono: each VB test class in a
# process of its own with a fresh HOME (the program keeps module state and its settings there), each C# test
# assembly whole. Needs an X display (DISPLAY) for the forms; prints 'N passed, N failed' last.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=de_CH.UTF-8
dotnet build DalroVan.slnx -nologo -v q || exit 1
# A copy of the runner of its own: under it Application.StartupPath is the runner's folder, where tests put
# what the program expects beside itself.
tools=$(mktemp -d)
cp -r ${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/. "$tools/" || exit 1
runner="$tools/xunit.console.exe"
rc=0; passed=0; failed=0
run() {
  # The runner's summary decides: Mono may still fail in a form's finalizer once the tests are over.
  local out line t f e s
  out=$(HOME=$(mktemp -d) timeout 900 mono "$runner" "$1" ${2:+-class "$2"} -parallel none -noappdomain 2>&1)
  echo "$out" | grep -v -E "^\s+at |Gtk-WARNING|fallback 'C' locale"
  line=$(echo "$out" | grep -E "Total: [0-9]+" | tail -1)
  t=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); f=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
  e=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/'); s=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
  [ -n "$line" ] || { echo "no summary from ${2:-$1}"; f=1; t=1; e=0; s=0; }
  [ $((f + e)) -eq 0 ] || rc=1
  passed=$((passed + t - f - s)); failed=$((failed + f + e))
}
for proj in tests/*/; do
  name=$(basename "$proj"); dll="$proj/bin/Debug/net48/$name.dll"
  classes=$(grep -l "<Fact" "$proj"*.vb 2>/dev/null | xargs -r grep -hoE "^Public Class \w+" | awk '{print $3}')
  if [ -n "$classes" ]; then
    for c in $classes; do run "$dll" "$name.$c"; done
  else
    run "$dll"
  fi
done
echo "$passed passed, $failed failed"
exit $rc
