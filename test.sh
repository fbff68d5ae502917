#!/usr/bin/env bash
# Builds MeldaDex and passes its tests on a clean checkout: installs what is missing
# (Mono, Xvfb, PostgreSQL, ...) with apt-get, makes the test database afresh, and runs the
# xunit tests under Mono inside Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
need=""
for p in mono-runtime mono-devel libmono-system-windows-forms4.0-cil xvfb xauth postgresql python3-pyftpdlib fonts-liberation; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
db=${MELDADEX_TEST_DBNAME:-meldadex_test}
./db/setup.sh "$db" --fresh
export MELDADEX_TEST_DB="Host=127.0.0.1;Port=5432;Database=$db;Username=meldadex;Password=meldadex"
dotnet build MeldaDex.sln -v q -nologo
./stubs/servers.sh
runner=$(ls -d ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net4*/ | tail -1)
export MONO_IOMAP=all
results=$(mktemp)
rc=0
xvfb-run -a -s "-screen 0 1280x900x24" mono "$runner/xunit.console.exe" tests/MeldaDex.Tests/bin/Debug/net48/MeldaDex.Tests.dll -parallel none -xml "$results" || rc=$?
python3 -c 'import sys, xml.etree.ElementTree as E; a = E.parse(sys.argv[1]).find("assembly"); print(int(a.get("passed")), "passed,", int(a.get("failed")) + int(a.get("errors")), "failed")' "$results" || true
rm -f "$results"
exit $rc
