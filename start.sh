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
# The calculator shells C:\Windows\system32\calc.exe: Mono looks for that name on the PATH, then
# starts it with / for \, so both spellings in data/bin lead to the stand-in stubs/calc.exe.
mkdir -p "bin/C:/Windows/system32"
ln -sf "$root/stubs/calc.exe" "bin/C:/Windows/system32/calc.exe"
ln -sf "$root/stubs/calc.exe" 'bin/C:\Windows\system32\calc.exe'
export PATH="$root/data/bin:$PATH"
# Mono raises a form's Activated (which the forms' keyboard entry rests on) through the window
# manager, so a bare Xvfb display gets openbox first.
if [ -n "$DISPLAY" ]; then exec mono "$exe"; fi
exec xvfb-run -a -s "-screen 0 1280x1024x24" sh -c 'openbox & sleep 1; exec mono "$0"' "$exe"
