#!/usr/bin/env bash
# Starts the update server stand-in (server.py) for host updates.example on this machine:
# FTP on port 21 (passive ports 60000-60099) and HTTPS on port 10090. Needs root.
#   bash stubs/updateserver/start.sh [folder]     (or UPDATE_ROOT=folder)
# The folder is the FTP root; update files go in <folder>/updates/files, the build in .../VERSION.
set -euo pipefail
here="$(cd "$(dirname "$0")" && pwd)"
root="${1:-${UPDATE_ROOT:-/tmp/backend-updates}}"
cert=/usr/local/share/ca-certificates/updates.example.crt
key=/etc/ssl/private/updates.example.key
pidfile=/run/backend-updateserver.pid
log=/tmp/backend-updateserver.log

mkdir -p "$root/updates/files"

# updates.example is this machine.
grep -qE '^127\.0\.0\.1[[:space:]].*\bupdates\.example\b' /etc/hosts || echo "127.0.0.1 updates.example" >> /etc/hosts

# A self-signed certificate for updates.example, made once and trusted by the system and by Mono.
if [ ! -f "$cert" ] || [ ! -f "$key" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=updates.example" \
    -addext "subjectAltName=DNS:updates.example" -addext "basicConstraints=critical,CA:TRUE" \
    -keyout "$key" -out "$cert" 2>/dev/null
  chmod 600 "$key"
  update-ca-certificates >/dev/null
  cert-sync /etc/ssl/certs/ca-certificates.crt >/dev/null
fi

if [ -f "$pidfile" ] && kill -0 "$(cat "$pidfile")" 2>/dev/null; then
  echo "update server stand-in already running (pid $(cat "$pidfile"))"
  exit 0
fi
nohup /usr/bin/python3 "$here/server.py" "$root" "$cert" "$key" >"$log" 2>&1 &
echo $! > "$pidfile"
for i in $(seq 1 20); do
  (exec 3<>/dev/tcp/127.0.0.1/10090) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && break
  sleep 0.5
done
echo "update server stand-in serving $root (pid $(cat "$pidfile"), log $log)"
