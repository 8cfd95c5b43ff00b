#!/usr/bin/env bash
# Starts everything the service needs, in order: MariaDB, the SQL Server stand-in (stubs/SqlServer) with the
# schema applied through it, the mail server, then fastcgi-mono-server4 and nginx serving MIROREL's CC_V1.svc.
# Ids go to $RUN/pids; stop.sh ends them.
set -euo pipefail; shopt -s nullglob
ROOT="$(cd "$(dirname "$0")" && pwd)"
RUN="${RUN_DIR:-/tmp/backend-run}"
SRC="$ROOT/001_MIROREL/src"
[ -f "$SRC/bin/MIROREL.dll" ] && [ -f "$ROOT/stubs/SqlServer/bin/SqlServer.exe" ] || dotnet build "$ROOT/BackEnd.slnx" -nologo -v:q
bash "$ROOT/stop.sh" 2>/dev/null || true
rm -rf "$RUN"; mkdir -p "$RUN/eventlog"
export MONO_EVENTLOG_TYPE="local:$RUN/eventlog" MONO_IOMAP=all
started() { echo "$1" >> "$RUN/pids"; }
wait_port() { for _ in $(seq 1 120); do (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null && return 0; sleep 0.5; done; echo "port $1 did not open" >&2; return 1; }

bash "$ROOT/stubs/SqlServer/start-mariadb.sh" "$RUN/mariadb" 3307 >/dev/null; started "$(cat "$RUN/mariadb/mysqld.pid")"
mono "$ROOT/stubs/SqlServer/bin/SqlServer.exe" --port 1433 --mariadb "Server=127.0.0.1;Port=3307;User ID=root;Database=dbo" \
  --log "$RUN/sqlserver.log" > "$RUN/sqlserver.out" 2>&1 & started $!
for f in "$SRC"/Database/*.sql; do mono "$ROOT/stubs/SqlServer/bin/SqlServer.exe" --apply "$f" --port 1433 >> "$RUN/schema.log"; done

/usr/bin/python3 -u -m aiosmtpd -n -l 127.0.0.1:2525 > "$RUN/mail.log" 2>&1 & started $!
fastcgi-mono-server4 --applications=/:"$SRC" --socket=tcp:127.0.0.1:9009 > "$RUN/fastcgi.log" 2>&1 & started $!
sed "s|@SRC@|$SRC|g; s|@RUN@|$RUN|g" "$SRC/hosting/nginx.conf" > "$RUN/nginx.conf"
nginx -c "$RUN/nginx.conf" -p "$RUN"; wait_port 2525; wait_port 9009
for _ in $(seq 1 60); do curl -sf -o /dev/null "http://127.0.0.1:8080/CC_V1.svc?wsdl" && break; sleep 1; done
echo "CC_V1 is served at http://127.0.0.1:8080/CC_V1.svc (WSDL: ?wsdl); mail lands in $RUN/mail.log"
