#!/usr/bin/env bash
# Builds the solution and runs every test assembly with xunit's net48 console runner under mono.
# Needs an X display (DISPLAY) for the forms; prints 'N passed, N failed' last.
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=de_CH.UTF-8
dotnet build DalroVan.slnx -nologo -v q || exit 1
runner=$(ls ${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
rc=0; passed=0; failed=0
for dll in tests/*/bin/Debug/net48/*.Tests.dll; do
  # The runner's summary decides: Mono may still fail in a form's finalizer once the tests are over.
  out=$(timeout 1800 mono "$runner" "$dll" -parallel none -noappdomain 2>&1)
  echo "$out"
  line=$(echo "$out" | grep -E "Total: [0-9]+" | tail -1)
  t=$(echo "$line" | sed -E 's/.*Total: ([0-9]+).*/\1/'); f=$(echo "$line" | sed -E 's/.*Failed: ([0-9]+).*/\1/')
  e=$(echo "$line" | sed -E 's/.*Errors: ([0-9]+).*/\1/'); s=$(echo "$line" | sed -E 's/.*Skipped: ([0-9]+).*/\1/')
  [ -n "$line" ] || { f=1; t=1; e=0; s=0; rc=1; }
  [ $((f + e)) -eq 0 ] || rc=1
  passed=$((passed + t - f - s)); failed=$((failed + f + e))
done
echo "$passed passed, $failed failed"
exit $rc
