#!/usr/bin/env bash
# Starts the login service in its host: fastcgi-mono-server4 behind nginx on 127.0.0.1:80, at /LoginService/.
# Builds the site folder (host/site), creates its SQLite data from sql/LoginService.sql, stops what an earlier run
# of this script started, and waits until LoginService.asmx?WSDL answers. Needs nginx, fastcgi-mono-server4, sqlite3.
set -euo pipefail
HOST="$(cd "$(dirname "$0")" && pwd)"
SVC="$(dirname "$HOST")"
SITE="$HOST/site"
RUN="$HOST/run"
URL="http://127.0.0.1/LoginService/LoginService.asmx?WSDL"

for name in nginx fastcgi; do
  if [ -f "$RUN/$name.pid" ]; then
    pid="$(cat "$RUN/$name.pid")"
    # only a process that this script started (its command line names $RUN)
    cmd="$(tr '\0' ' ' < "/proc/$pid/cmdline" 2>/dev/null || true)"
    [[ "$cmd" == *"$RUN"* ]] && kill "$pid" || true
    for _ in $(seq 50); do kill -0 "$pid" 2>/dev/null || break; sleep 0.2; done
  fi
done
rm -rf "$SITE" "$RUN"
mkdir -p "$SITE/bin" "$SITE/App_Data" "$RUN/tmp"

dotnet build "$SVC/src/LoginService.vbproj" -nologo -v q
cp "$SVC"/src/bin/Debug/net48/*.dll "$SITE/bin/"
cp "$SVC/src/LoginService.asmx" "$SVC/src/Global.asax" "$SVC/src/Web.config" "$SITE/"
sqlite3 "$SITE/App_Data/LoginService.db" < "$SVC/sql/LoginService.sql"

fastcgi-mono-server4 --applications="/LoginService:$SITE" --socket="unix:$RUN/fastcgi.sock" \
  --logfile="$RUN/fastcgi.log" --loglevels=Standard </dev/null >"$RUN/fastcgi.out" 2>&1 &
echo $! > "$RUN/fastcgi.pid"
sed -e "s|@RUN@|$RUN|g" -e "s|@USER@|$(id -un)|g" "$HOST/nginx.conf" > "$RUN/nginx.conf"
nginx -e "$RUN/nginx-error.log" -c "$RUN/nginx.conf" </dev/null

python3 - "$URL" <<'PY'
import sys, time, urllib.request
err = None
opener = urllib.request.build_opener(urllib.request.ProxyHandler({}))
for _ in range(120):
    try:
        if b"http://erp.example/Service/LoginService" in opener.open(sys.argv[1], timeout=60).read():
            print("LoginService answers at " + sys.argv[1]); sys.exit(0)
    except Exception as e:
        err = e
    time.sleep(1)
sys.exit("LoginService did not answer at %s: %s (see LoginService/host/run/)" % (sys.argv[1], err))
PY
