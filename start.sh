#!/bin/sh
# Builds PeltaRix and starts it under Mono with a database folder made from stubs/ (BaseStation.sqb
# from BaseStation.sql, and BaseStation.ini), which the program's GAS.ini is pointed at.
# On the display when DISPLAY is set, else under Xvfb. DB=<folder> picks another database folder.
set -e
cd "$(dirname "$0")"
dotnet build src -o build/app -v q -nologo -clp:ErrorsOnly
DB=${DB:-$PWD/build/db}
mkdir -p "$DB"
[ -f "$DB/BaseStation.sqb" ] || sqlite3 "$DB/BaseStation.sqb" < stubs/BaseStation.sql
[ -f "$DB/BaseStation.ini" ] || cp stubs/BaseStation.ini "$DB/"
sed -i "s#^DataBase=.*#DataBase=$DB/#" build/app/GAS.ini
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then exec mono build/app/PeltaRix.exe; else exec xvfb-run -a -s "-screen 0 1280x1024x24" mono build/app/PeltaRix.exe; fi
