#!/usr/bin/env bash
# Builds the program, starts the database stand-in and starts IxleZa (under Xvfb when no display is set).
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/setup.sh
export MONO_IOMAP=all
# The Czech culture, as the program's users run it: the parts write dates into their SQL as text in the
# current culture, and the database stand-in reads them day first.
export LANG=cs_CZ.UTF-8
[ -f stubs/SqlServer/start.sh ] && bash stubs/SqlServer/start.sh
# The connect file (047's format) that points at the stand-in; 047 lists the *.ns files in the program's folder.
[ -f bin/IxleZa.ns ] || cp db/IxleZa.ns bin/
if [ -z "${DISPLAY:-}" ]; then exec xvfb-run -a mono bin/IxleZa.7.Client.exe "$@"; fi
exec mono bin/IxleZa.7.Client.exe "$@"
