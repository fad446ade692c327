#!/bin/sh
# Stand-in for IIS here: builds the site, then serves it at http://127.0.0.1:8080/ until stopped,
# nginx (stubs/nginx.conf) in front of fastcgi-mono-server4, with stubs/vbnc on its PATH.
set -e
cd "$(dirname "$0")/.."
dotnet build WebApplication2
site="$PWD/WebApplication2"
PATH="$PWD/stubs:$PATH" fastcgi-mono-server4 /applications=/:"$site" /socket=tcp:127.0.0.1:9000 &
trap "kill $!" EXIT INT TERM
nginx -p "$site/obj/" -e stderr -c "$PWD/stubs/nginx.conf" -g "error_log stderr;"
