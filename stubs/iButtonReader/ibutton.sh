#!/usr/bin/env bash
# Drives the stand-in of the 1-Wire iButton reader (OneWireAdapter.vb): the port is the folder
# VELLELIO_IBUTTON_PORT (default: <temp>/vellelio-ibutton).
#   ibutton.sh connect [ADAPTER_ID]   plug the adapter in (default ID 00000012345678 + family 81)
#   ibutton.sh put KEY_ID             put a key on the reader (16 hex digits, family 01 last)
#   ibutton.sh remove [KEY_ID]        take that key (default: every key) off the reader
#   ibutton.sh disconnect             unplug the adapter
#   ibutton.sh state                  show the adapter and the keys on it
set -euo pipefail
port="${VELLELIO_IBUTTON_PORT:-${TMPDIR:-/tmp}/vellelio-ibutton}"
mkdir -p "$port"
case "${1:-state}" in
  connect) echo "${2:-0000001234567881}" > "$port/adapter.new" && mv "$port/adapter.new" "$port/adapter" ;;
  put) [[ ${2:-} =~ ^[0-9A-Fa-f]{16}$ ]] || { echo "KEY_ID: 16 hex digits" >&2; exit 2; }
       { cat "$port/keys" 2>/dev/null || true; echo "$2"; } > "$port/keys.new" && mv "$port/keys.new" "$port/keys" ;;
  remove) if [[ -n ${2:-} ]]; then { grep -vix "$2" "$port/keys" 2>/dev/null || true; } > "$port/keys.new"; else : > "$port/keys.new"; fi
          mv "$port/keys.new" "$port/keys" ;;
  disconnect) rm -f "$port/adapter" ;;
  state) echo "port: $port"; echo "adapter: $(cat "$port/adapter" 2>/dev/null || echo none)"
         echo "keys:"; cat "$port/keys" 2>/dev/null || true ;;
  *) sed -n '2,9p' "$0" >&2; exit 2 ;;
esac
