#!/usr/bin/env bash
# Stand-in printer for DipoleDesigner: installs CUPS and the psfile backend beside this script,
# starts cupsd and makes the queue DipoleDesigner, which writes every job as a PostScript file
# into FOLDER (default /tmp/dipoledesigner-prints), the default printer. Safe to run again.
# Usage: bash stubs/printer/setup.sh [FOLDER]
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
out=$(realpath -m "${1:-/tmp/dipoledesigner-prints}")

if ! command -v cupsd >/dev/null || ! command -v lpadmin >/dev/null; then
    apt-get update
    DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends cups-daemon cups-client
fi
install -m 0700 "$here/psfile" /usr/lib/cups/backend/psfile
mkdir -p "$out"

pgrep -x cupsd >/dev/null || cupsd
for _ in $(seq 50); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done

lpadmin -p DipoleDesigner -E -v "psfile:$out"
lpadmin -d DipoleDesigner
echo "Printer DipoleDesigner ready: printed sheets land in $out"
