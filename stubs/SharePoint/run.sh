#!/usr/bin/env bash
# Stand-in for a SharePoint site (see README, "Stand-ins"): starts or stops it on 127.0.0.1.
#   bash stubs/SharePoint/run.sh start DIR [PORT]   PORT 0 (default): a free port
#   bash stubs/SharePoint/run.sh stop DIR
# The documents are kept in DIR/site. start is idempotent and writes DIR/env with
#   VELLELIO_SHAREPOINT_SITE=127.0.0.1:PORT (the site, as SpoolSharePoint.Sito names it)
#   VELLELIO_SHAREPOINT_ROOT=DIR/site
set -euo pipefail
action=$1
dir=$(realpath -m "$2")
port=${3:-0}
repo=$(cd "$(dirname "$0")/../.." && pwd)
dll="$repo/stubs/SharePoint/bin/Debug/net10.0/SharePointStandIn.dll"
alive() { [ -f "$1" ] && kill -0 "$(cat "$1")" 2>/dev/null; }
case $action in
start)
  mkdir -p "$dir/site"
  if ! alive "$dir/sharepoint.pid"; then
    rm -f "$dir/port"
    nohup dotnet "$dll" --root "$dir/site" --port "$port" --port-file "$dir/port" >"$dir/sharepoint.log" 2>&1 &
    echo $! > "$dir/sharepoint.pid"
    for _ in $(seq 1 300); do
      [ -f "$dir/port" ] && break
      alive "$dir/sharepoint.pid" || { cat "$dir/sharepoint.log" >&2; exit 1; }
      sleep 0.1
    done
    [ -f "$dir/port" ] || { echo "the SharePoint stand-in did not start in time" >&2; exit 1; }
  fi
  cat > "$dir/env" <<EOT
export VELLELIO_SHAREPOINT_SITE=127.0.0.1:$(cat "$dir/port")
export VELLELIO_SHAREPOINT_ROOT=$dir/site
EOT
  ;;
stop)
  if alive "$dir/sharepoint.pid"; then kill "$(cat "$dir/sharepoint.pid")"; fi
  rm -f "$dir/sharepoint.pid" "$dir/port"
  ;;
*)
  echo "usage: run.sh start|stop DIR [PORT]" >&2; exit 2 ;;
esac
