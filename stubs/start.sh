#!/usr/bin/env bash
# Starts hsln on this machine: builds it, makes tkt19/chung/chung.mdb from chung.sql where it is
# missing, points the data-folder setting (thumuc) at this checkout's tkt19/, and runs hsln.exe under
# Mono, in Xvfb when there is no display.
set -e
cd "$(dirname "$0")/.."
dotnet build src/hsln.vbproj -nologo -v q
[ -f tkt19/chung/chung.mdb ] || sqlite3 tkt19/chung/chung.mdb < tkt19/chung/chung.sql
bin=src/bin/Debug/net48
sed -i "s|<value>.*</value>|<value>$PWD/tkt19/</value>|" $bin/hsln.exe.config
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono $bin/hsln.exe; else exec xvfb-run -a mono $bin/hsln.exe; fi
