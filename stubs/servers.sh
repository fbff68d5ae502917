#!/usr/bin/env bash
# Starts the stand-in servers the screens talk to, on this machine, where they aren't running
# yet (the addresses are My.Settings' defaults, src/My Project/Settings.Designer.vb): FTP for
# attached files (Debian's python3-pyftpdlib), the ID-card image server (ImageServer/) and the
# single-sign-on API (SsoServer/).
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
data=${MELDADEX_SERVER_DATA:-/tmp/meldadex-servers}
port_open() { (echo > "/dev/tcp/127.0.0.1/$1") 2>/dev/null; }
wait_port() { for _ in $(seq 50); do port_open "$1" && return 0; sleep 0.1; done; echo "server on port $1 did not start" >&2; return 1; }
mkdir -p "$data/ftp" "$data/images"
if ! port_open 2121; then
  nohup /usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -w -d "$data/ftp" >"$data/ftp.log" 2>&1 &
  wait_port 2121
fi
if ! port_open 8085; then
  exe="$here/ImageServer/bin/Debug/net48/ImageServer.exe"
  [ -f "$exe" ] || dotnet build "$here/ImageServer/ImageServer.vbproj" -v q -nologo >/dev/null
  nohup mono "$exe" http://127.0.0.1:8085/ "$data/images" >"$data/images.log" 2>&1 &
  wait_port 8085
fi
if ! port_open 8086; then
  exe="$here/SsoServer/bin/Debug/net48/SsoServer.exe"
  [ -f "$exe" ] || dotnet build "$here/SsoServer/SsoServer.vbproj" -v q -nologo >/dev/null
  nohup mono "$exe" http://127.0.0.1:8086/ >"$data/sso.log" 2>&1 &
  wait_port 8086
fi
