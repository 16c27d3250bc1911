#!/usr/bin/env bash
# Builds the site, creates its database when missing, and serves it at http://127.0.0.1:8080/
# through nginx and Mono's FastCGI server, in the foreground until stopped.
set -euo pipefail
root=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$root/.run"
dotnet build "$root/src/App.vbproj" -nologo -v quiet
db=$root/src/App_Data/HouseKeeping.db
[ -f "$db" ] || sqlite3 "$db" < "$root/src/App_Data/HouseKeeping.sql"
fastcgi-mono-server4 /applications=/:"$root/src" /socket=tcp:127.0.0.1:9000 &
fcgi=$!
nginx -p "$root" -c "$root/nginx.conf" -e stderr &
web=$!
trap 'kill $fcgi $web 2>/dev/null' EXIT
echo "House Keeping: http://127.0.0.1:8080/HK/Default.aspx"
wait -n $fcgi $web
