#!/bin/bash
# Serves VBScriptForm.aspx at http://127.0.0.1:PORT/VBScriptForm.aspx: fastcgi-mono-server4
# (on PORT + 1) behind nginx. PORT: the first argument, else $PORT, else 8080.
# Stopping this script (Ctrl+C or a TERM) stops both.
set -e
here="$(cd "$(dirname "$0")" && pwd)"
port="${1:-${PORT:-8080}}"
run="$(mktemp -d)"
chmod 755 "$run"
sed -e "s|@PORT@|$port|g; s|@FASTCGI@|$((port + 1))|g; s|@ROOT@|$here|g; s|@RUN@|$run|g" "$here/nginx.conf" > "$run/nginx.conf"
trap 'kill $(jobs -p) 2>/dev/null; wait; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
MONO_IOMAP=all fastcgi-mono-server4 /applications=/:"$here" /socket=tcp:127.0.0.1:$((port + 1)) &
nginx -e "$run/error.log" -p "$run" -c "$run/nginx.conf" &
echo "VBScriptForm: http://127.0.0.1:$port/VBScriptForm.aspx"
wait
