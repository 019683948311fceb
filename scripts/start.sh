#!/usr/bin/env bash
# Starts the terminal under Mono: installs Mono and Xvfb when missing, builds, starts the stand-ins
# it needs (SQL Server on port 1433 with its data under ~/.norrelio/sqldata, the licence server on
# port 8642; each only when nothing listens there yet) and an X display when there is none, then
# runs NorreLio.exe. What it started is stopped when the program ends.
set -euo pipefail
root=$(cd "$(dirname "$0")/.." && pwd)
cd "$root"
. scripts/env.sh
need_packages

dotnet build NorreLio.slnx -nologo -v q
trap stop_all EXIT
[ -n "${DISPLAY:-}" ] || start_xvfb
start_licence 8642
# The login the server dialog offers as the bundled one ("sa" with the bundled password).
start_sqlserver 1433 "$HOME/.norrelio/sqldata" sa '<DEFAULT_SA_PASSWORD>'

cd NorreLio/bin/Debug/net48
mono NorreLio.exe
