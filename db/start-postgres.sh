#!/usr/bin/env bash
# Starts the local PostgreSQL 15 server (Debian's cluster) if it is not running.
set -euo pipefail
if ! pg_lsclusters -h 2>/dev/null | grep -q online; then
  pg_ctlcluster 15 main start || service postgresql start
fi
for i in $(seq 1 30); do pg_isready -q -h 127.0.0.1 && exit 0; sleep 1; done
echo "PostgreSQL did not start" >&2; exit 1
