#!/usr/bin/env bash
# Builds everything and runs the tests under Mono: installs Mono and Xvfb when missing, starts
# Xvfb and the stand-ins the tests need, and stops them afterwards.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
. scripts/env.sh
need_packages

dotnet build NorreLio.slnx -nologo -v q
start_xvfb
start_licence 18642

work=$(mktemp -d)
trap 'stop_all; rm -rf "$work"' EXIT
# The tests keep their settings files under their own home folder.
export HOME="$work" XDG_CONFIG_HOME="$work/.config"
# The tests' own SQL Server stand-in: its own data folder, port and password.
export NORRELIO_SQL_PORT="${NORRELIO_SQL_PORT:-14330}" NORRELIO_SQL_USER=sa NORRELIO_SQL_PASSWORD="Test$RANDOM$RANDOM"
start_sqlserver "$NORRELIO_SQL_PORT" "$work/sqldata" "$NORRELIO_SQL_USER" "$NORRELIO_SQL_PASSWORD"

# No AppDomain: Mono's unloading of one after the last test can hang (a timer thread aborted
# mid-sort). The summary is printed before the runtime exits; timeout ends one that does not.
set +e
timeout -k 10 1200 mono "$XUNIT_CONSOLE" tests/NorreLio.Tests/bin/Debug/net48/NorreLio.Tests.dll -noshadow -noappdomain "$@" | tee "$work/out.txt"
set -e
summary=$(grep -E 'Total: [0-9]+' "$work/out.txt" | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$summary")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$summary")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$summary")
echo "$((total - failed)) passed, $((failed + errors)) failed"
[ "${total:-0}" -gt 0 ] && [ "$((failed + errors))" -eq 0 ]
