#!/usr/bin/env bash
# Builds the site and serves it on http://127.0.0.1:8080/ExchangeWalletMapping.aspx
# (fastcgi-mono-server4 behind nginx). "./site.sh" serves it until Ctrl-C;
# "./site.sh test" serves it in the background, runs the tests and stops it.
set -e
cd "$(dirname "$0")"
dotnet build src/App.vbproj
fastcgi-mono-server4 /applications=/:src/ /socket=tcp:127.0.0.1:9000 & fastcgi=$!
nginx -p "$PWD/" -c nginx.conf -g 'daemon off;' & web=$!
trap 'kill $fastcgi $web' EXIT
if [ "$1" != test ]; then wait; exit; fi
for i in $(seq 30); do curl -sf -o /dev/null http://127.0.0.1:8080/ExchangeWalletMapping.aspx && break; sleep 1; done
dotnet test tests
