#!/usr/bin/env bash
# Builds the web parts and serves them on loopback: each site's folder by its own
# fastcgi-mono-server4, all behind one nginx (config written from sites.nginx.conf).
#   bash sites.sh          build and start (a running copy is stopped first)
#   bash sites.sh stop     stop what the last start started
set -euo pipefail
cd "$(dirname "$0")"
ROOT=$PWD
RUN=${SITES_RUN:-/tmp/parts-sites}

# One line a site: port, path, folder (with its project and page files), start page.
SITES="
80   /MathService  stubs/MathService     Service1.asmx
80   /northwind    013_Northwind/src     Products.asmx
8004 /             004_Registration/src  WebForm1.aspx
8019 /             019_NWClient/src      WebForm1.aspx
8037 /             037_Madlib/src        MadLib.aspx
"

stop() {
    for pidfile in "$RUN"/*.pid; do
        [ -f "$pidfile" ] && kill "$(cat "$pidfile")" 2>/dev/null || true
        rm -f "$pidfile"
    done
}

if [ "${1:-start}" = stop ]; then stop; exit; fi
stop
mkdir -p "$RUN"
# The sites' database (013's Northwind), made fresh from its script at each start, in the run folder.
export DATABASE_FOLDER=$RUN
rm -f "$RUN/Northwind.sqlite"
sqlite3 "$RUN/Northwind.sqlite" <data/Northwind.sql
declare -A locations
n=0
while read -r port path folder page; do
    [ -n "$port" ] || continue
    n=$((n + 1))
    dotnet build "$folder" -o "$folder/bin" -nologo >"$RUN/build.log" || { cat "$RUN/build.log"; exit 1; }
    nohup fastcgi-mono-server4 "/applications=$path:$ROOT/$folder" "/socket=tcp:127.0.0.1:$((9000 + n))" \
        >"$RUN/site$n.log" 2>&1 &
    echo $! >"$RUN/site$n.pid"
    locations[$port]+="
        location ${path%/}/ { alias $ROOT/$folder/; fastcgi_pass 127.0.0.1:$((9000 + n));
            include /etc/nginx/fastcgi_params; fastcgi_param PATH_INFO \"\"; fastcgi_param SCRIPT_FILENAME \$request_filename; }"
done <<<"$SITES"
servers=""
for port in "${!locations[@]}"; do
    servers+="    server {
        listen 127.0.0.1:$port;${locations[$port]}
    }
"
done
template=$(<sites.nginx.conf)
template=${template//@RUN@/$RUN}
echo "${template//@SERVERS@/$servers}" >"$RUN/nginx.conf"
nginx -c "$RUN/nginx.conf" -e "$RUN/nginx.log"
# Each start page once, which also compiles it: wait for an answer that is not nginx's.
while read -r port path folder page; do
    [ -n "$port" ] || continue
    url="http://localhost:$port${path%/}/$page"
    for try in $(seq 120); do
        code=$(curl -s -o /dev/null -w '%{http_code}' "$url" || true)
        case $code in 000|502|504) sleep 0.5 ;; *) break ;; esac
    done
    echo "$code $url"
done <<<"$SITES"
