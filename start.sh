#!/bin/bash
# Builds the site and serves it on http://127.0.0.1:${PORT:-8080}/ with mono-fastcgi-server4 behind nginx.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj
run=/tmp/retailbanking-site
mkdir -p $run
pkill -f fastcgi-mono-server4 || true
[ -f $run/nginx.pid ] && nginx -c $run/nginx.conf -s stop || true
cat > $run/nginx.conf <<CONF
pid $run/nginx.pid;
error_log $run/error.log;
events {}
http {
  server {
    listen 127.0.0.1:${PORT:-8080};
    location / {
      include /etc/nginx/fastcgi_params;
      fastcgi_param PATH_INFO "";
      fastcgi_param SCRIPT_FILENAME $PWD/src\$fastcgi_script_name;
      fastcgi_pass 127.0.0.1:9000;
    }
  }
}
CONF
PATH="$PWD/stubs:$PATH" nohup fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 > $run/fastcgi.log 2>&1 &
until (exec 3<>/dev/tcp/127.0.0.1/9000) 2>/dev/null; do sleep 1; done
nginx -c $run/nginx.conf
echo "Serving http://127.0.0.1:${PORT:-8080}/x_TransactionOtherDetails.aspx?id=1001&OrgelementId=1"
