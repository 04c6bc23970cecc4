#!/bin/bash
# Builds both apps and serves 001_ListBox01 at http://127.0.0.1:8081/WebForm1.aspx and
# 002_onlineshop at http://127.0.0.1:8082/WebForm1.aspx until stopped; then stops both servers.
set -e
cd "$(dirname "$0")"
dotnet build 001_ListBox01/src
dotnet build 002_onlineshop/src
trap 'kill $(jobs -p) 2>/dev/null' EXIT
trap 'exit' INT TERM
fastcgi-mono-server4 "/applications=*:8081:/:$PWD/001_ListBox01/src,*:8082:/:$PWD/002_onlineshop/src" \
    /socket=tcp:127.0.0.1:9080 &
nginx -p "$PWD/" -c host/nginx.conf &
wait
