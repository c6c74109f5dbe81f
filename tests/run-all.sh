#!/usr/bin/env bash
# Builds the solution and runs every test project under Mono and Xvfb against the local PostgreSQL.
# Exits non-zero when the build or any test fails.
set -uo pipefail
root="$(cd "$(dirname "$0")/.." && pwd)"
cd "$root"
bash db/start-postgres.sh || exit 1
bash db/setup.sh || exit 1
dotnet build PRDORDENTRABAJO.sln -nologo -v q || exit 1
runner="$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
rc=0; passed=0; failed=0
for t in tests/*/; do
  name="$(basename "$t")"
  dll="$t/bin/Debug/$name.dll"
  [ -f "$dll" ] || continue
  ls "$t"/*.vb >/dev/null 2>&1 || continue
  out="$(mktemp)"
  LANG=es_PE.UTF-8 timeout 1800 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$dll" -noshadow -parallel none 2>&1 | tee "$out"
  [ "${PIPESTATUS[0]}" -eq 0 ] || rc=1
  tot=$(grep -oE "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+" "$out" | tail -1)
  if [ -n "$tot" ]; then
    read -r t e f s <<<"$(echo "$tot" | grep -oE "[0-9]+" | tr '\n' ' ')"
    passed=$((passed + t - e - f - s)); failed=$((failed + e + f))
  else rc=1; fi
  rm -f "$out"
done
echo "$passed passed, $failed failed"
exit $rc
