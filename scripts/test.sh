#!/usr/bin/env bash
# Builds everything and runs every test: starts the services the tests need, then each test project.
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1
bash scripts/services.sh || exit 1
[ -f scripts/printers.sh ] && { bash scripts/printers.sh || exit 1; }
passed=0; failed=0; rc=0
for t in $(find . -path '*/tests/*' \( -name '*.vbproj' -o -name '*.csproj' \) -not -path './.git/*' -not -path '*/obj*' -not -path '*/bin*' | sort); do
  echo "== $t"
  out=$(mktemp)
  xvfb-run -a dotnet test "$t" 2>&1 | tee "$out"
  [ "${PIPESTATUS[0]}" -eq 0 ] || rc=1
  p=$(grep -oE 'Passed: +[0-9]+' "$out" | awk '{s+=$2} END {print s+0}')
  f=$(grep -oE 'Failed: +[0-9]+' "$out" | awk '{s+=$2} END {print s+0}')
  passed=$((passed + p)); failed=$((failed + f)); rm -f "$out"
done
echo "$passed passed, $failed failed"
exit $rc
