#!/usr/bin/env bash
# Builds the program and starts it: PostgreSQL, fastcgi-mono-server4 on 127.0.0.1:9093 and nginx on 127.0.0.1:8093.
set -eu
cd "$(dirname "$0")/.."
bash scripts/setup.sh
dotnet build -nologo -v q src/App.vbproj
dotnet build -nologo -v q stubs/CrmLogin/CrmLogin.vbproj
mkdir -p run/tmp
[ -f run/nginx.pid ] && kill "$(cat run/nginx.pid)" 2>/dev/null || true
[ -f run/fastcgi.pid ] && kill "$(cat run/fastcgi.pid)" 2>/dev/null || true
sleep 1
nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9093 >run/fastcgi.log 2>&1 &
echo $! >run/fastcgi.pid
nginx -p "$PWD/run/" -c "$PWD/conf/nginx.conf"
page=http://127.0.0.1:8093/CRM/CRMRadiologyLabResults.aspx
for i in $(seq 60); do [ "$(curl -s -o /dev/null -w "%{http_code}" "$page")" = 502 ] || break; sleep 1; done
echo "The page is at $page (sign in with patient number P1001)"
