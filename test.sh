#!/usr/bin/env bash
# Builds every part and runs every test assembly under Mono (Windows Forms ones under Xvfb);
# ends with the line "N passed, F failed" and a non-zero exit when a test failed.
set -o pipefail
cd "$(dirname "$0")"
dotnet build Progetto.slnx -nologo -v q || exit 1
mkdir -p stubs/bin && gcc -shared -fPIC -O2 -o stubs/bin/ttyfix.so stubs/ttyfix.c -ldl || exit 1
runner=$(dotnet nuget locals global-packages -l | sed "s/^global-packages: //")xunit.runner.console/2.9.3/tools/net472/xunit.console.exe
passed=0 failed=0
for t in */tests/bin/Debug/net48/*.Tests.dll; do
  log=$(LD_PRELOAD=$PWD/stubs/bin/ttyfix.so xvfb-run -a mono "$runner" "$t" -parallel none -noappdomain 2>&1)
  echo "$log"
  out=$(grep -aE "Total: [0-9]+" <<<"$log" | tail -1)
  total=$(sed -n 's/.*Total: \([0-9]*\).*/\1/p' <<<"$out")
  bad=$(sed -n 's/.*Errors: \([0-9]*\), Failed: \([0-9]*\).*/\1 \2/p' <<<"$out")
  [ -n "$total" ] || { echo "no result from $t"; failed=$((failed + 1)); continue; }
  set -- $bad
  failed=$((failed + $1 + $2)); passed=$((passed + total - $1 - $2))
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
