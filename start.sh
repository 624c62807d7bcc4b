#!/usr/bin/env bash
# Serves the site in src/ on http://127.0.0.1:8080 until stopped: nginx in front of Mono's FastCGI server.
cd "$(dirname "$0")"
fastcgi-mono-server4 /applications=/:"$PWD/src" /socket=tcp:127.0.0.1:9000 &
trap 'kill $!' EXIT
nginx -p "$PWD/" -c nginx.conf
