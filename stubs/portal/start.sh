#!/bin/sh
# Starts the stand-in for the vendor's web services (server.py) and sets up how PelbeZo.exe
# reaches it: a small CA that Mono trusts (for the HTTPS addresses, through the proxy setting),
# and a hosts entry for the FTP host, which no proxy carries. Needs root (hosts, port 21).
# Arguments go to server.py (--port, --data, --ftp-port, --uploads); PORTAL_STATE is the folder
# for the CA, the certificates and the uploads (default /tmp/pelbezo-portal).
set -e
state=${PORTAL_STATE:-/tmp/pelbezo-portal}
mkdir -p "$state"
if [ ! -f "$state/ca.pem" ]; then
  # A subject of its own for each CA: Mono's store names its files after the subject.
  openssl req -x509 -newkey rsa:2048 -nodes -keyout "$state/ca.key" -out "$state/ca.pem" \
    -days 3650 -subj "/CN=PelbeZo portal stand-in CA $(date +%s%N)" 2>/dev/null
fi
cert-sync --quiet --user "$state/ca.pem"
# The usage reports go to this FTP host (FormMain.ReportsAndLearning.cs).
grep -q ' rikcorp\.example$' /etc/hosts || echo '127.0.0.1 rikcorp.example' >> /etc/hosts
exec python3 "$(dirname "$0")/server.py" --state "$state" "$@"
