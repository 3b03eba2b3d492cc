#!/usr/bin/env bash
# Builds both pages and serves them on 127.0.0.1: fastcgi-mono-server4 on port 9000 behind nginx
# (nginx.conf), 001_FocusStyleVB on port 8001 and 004_FocusStyle on port 8004. Ctrl+C stops both.
set -e
cd "$(dirname "$0")"
dotnet build 001_FocusStyleVB/src/FocusStyleVB.vbproj
dotnet build 004_FocusStyle/src/FocusStyle.csproj
fastcgi-mono-server4 /socket=tcp:127.0.0.1:9000 \
  /applications=127.0.0.1:8001:/:"$PWD/001_FocusStyleVB/src",127.0.0.1:8004:/:"$PWD/004_FocusStyle/src" &
trap "kill $!" EXIT
nginx -p "$PWD" -c nginx.conf
