#!/usr/bin/env bash
# Serves an ASP.NET Web Forms site on 127.0.0.1: fastcgi-mono-server4 behind nginx.
# Usage: bash serve-site.sh SITE_FOLDER PORT   (the folder holds the .aspx files and bin/)
# Prints the address, then runs until stopped; on exit it stops what it started.
set -eu
site=$(cd "$1" && pwd)
port=$2
run=$(mktemp -d)
pids=()
trap 'kill "${pids[@]}" 2>/dev/null; wait 2>/dev/null; rm -rf "$run"' EXIT
trap 'exit 0' INT TERM
cat > "$run/nginx.conf" <<CONF
daemon off;
user root;
pid $run/nginx.pid;
error_log $run/error.log;
events {}
http {
  access_log off;
  client_body_temp_path $run;
  fastcgi_temp_path $run;
  server {
    listen 127.0.0.1:$port;
    root $site;
    index WebForm1.aspx;
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_index WebForm1.aspx;
      fastcgi_param SCRIPT_FILENAME \$document_root\$fastcgi_script_name;
      fastcgi_param PATH_INFO "";
      fastcgi_pass unix:$run/fcgi.sock;
    }
  }
}
CONF
fastcgi-mono-server4 /applications=/:"$site" /socket=unix:"$run/fcgi.sock" /verbose=False >"$run/fcgi.log" 2>&1 &
pids+=($!)
nginx -c "$run/nginx.conf" &
pids+=($!)
echo "http://127.0.0.1:$port/"
wait -n "${pids[@]}"
