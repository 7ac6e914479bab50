#!/usr/bin/env bash
# Installs what the build, the program and the tests need on a Debian machine with the .NET SDK,
# then builds the solution into bin/.
set -euo pipefail
cd "$(dirname "$0")/.."
need=()
command -v mono >/dev/null 2>&1 || need+=(mono-devel)
command -v xvfb-run >/dev/null 2>&1 || need+=(xvfb xauth)
# Core's ctlDataSource reads Access files through mdbtools (mdb-tables, mdb-export).
command -v mdb-export >/dev/null 2>&1 || need+=(mdbtools)
command -v xdg-open >/dev/null 2>&1 || need+=(xdg-utils)
[ -x /usr/lib/postgresql/15/bin/postgres ] || ls /usr/lib/postgresql/*/bin/postgres >/dev/null 2>&1 || need+=(postgresql)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
fi
dotnet build IxleZa.slnx -nologo -v:q -clp:ErrorsOnly
