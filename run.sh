#!/usr/bin/env bash
# Starts MeldaDex on one screen: ./run.sh frm_DeleteReport (no argument: the list of screens).
# Makes the database if it is missing, builds if needed, and runs under Mono
# (inside Xvfb when there is no display).
set -euo pipefail
cd "$(dirname "$0")"
exe=src/bin/Debug/net48/MeldaDex.exe
[ -f "$exe" ] || dotnet build MeldaDex.sln -v q -nologo >/dev/null
[ $# -eq 0 ] || { ./db/setup.sh meldadex; ./stubs/servers.sh; }
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ] && [ $# -gt 0 ]; then exec xvfb-run -a mono "$exe" "$@"; fi
exec mono "$exe" "$@"
