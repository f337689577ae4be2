#!/usr/bin/env bash
# Builds AccWin.sln, starts what the tests need and runs every test assembly under Mono.
# Exits non-zero on a build error or any failed test.
set -euo pipefail
cd "$(dirname "$0")"
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a bash "$0" "$@"; fi
export MONO_IOMAP=all
dotnet build AccWin.sln -nologo -v q
work=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$work"' EXIT
python3 stubs/sqlserver/sqlserver.py --data "$work/sqlserver" &
python3 stubs/smsir/smsir.py --key TEST-KEY --credit 1000 &
python3 stubs/bandar/bandar.py --user 1234 --auth TEST-AUTH --web-user web --web-pass secret &
for port in 1433 8091 8092; do
  for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.2; done
done
runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3" -name xunit.console.exe -path '*net452*')
log=$(mktemp)
status=0
for dll in tests/*/bin/Debug/net48/*.Tests.dll; do
  mono "$runner" "$dll" | tee -a "$log" || status=1
done
awk '/Total:/ { for (i = 1; i <= NF; i++) { if ($i == "Total:") t += $(i+1); if ($i == "Failed:" || $i == "Errors:") f += $(i+1) } }
     END { print t - f " passed, " f " failed" }' "$log"
rm -f "$log"
exit $status
