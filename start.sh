#!/usr/bin/env bash
# Starts the program: builds it when needed, makes data/EVRILIX<year>.mdb from the shipped schema
# when missing, writes EVRILIX2005.TXT (the folder of the yearly databases) and runs it under Mono.
set -e
root=$(cd "$(dirname "$0")" && pwd)
exe="$root/src/bin/Debug/net48/Brarimex.exe"
[ -f "$exe" ] || dotnet build "$root/src/Brarimex.vbproj" -nologo -v q
year=${YEAR:-$(date +%Y)}
mkdir -p "$root/data"
[ -f "$root/data/EVRILIX$year.mdb" ] || cat "$root/src/Baza/EVRILIX.sql" "$root"/src/Baza/[Uu]piti*.sql | sqlite3 "$root/data/EVRILIX$year.mdb"
cd "$root/data"
echo "$root/data" > EVRILIX2005.TXT
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono "$exe"; else exec xvfb-run -a mono "$exe"; fi
