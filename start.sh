#!/bin/sh
# Builds PeltaRix and its stand-ins and starts the program under Mono with a database folder made
# from stubs/ (BaseStation.sqb from BaseStation.sql, BaseStation.ini, and the BaseStation.exe
# stand-in), which the program's GAS.ini is pointed at. The web stand-in serves the lookup site and
# the registers on 127.0.0.1:$PORT (default 8181), reached through http_proxy; the mail stand-in
# takes the mail on 127.0.0.1:25 (Log Setup's server, localhost) and writes it to build/mail.
# On the display when DISPLAY is set, else under Xvfb. DB=<folder> picks another database folder.
set -e
cd "$(dirname "$0")"
for p in src:app stubs/WebStandIn:webstandin stubs/BaseStation:basestation stubs/SmtpStandIn:smtpstandin; do
    dotnet build "${p%%:*}" -o "build/${p##*:}" -v q -nologo -clp:ErrorsOnly
done
DB=${DB:-$PWD/build/db}
PORT=${PORT:-8181}
mkdir -p "$DB"
[ -f "$DB/BaseStation.sqb" ] || sqlite3 "$DB/BaseStation.sqb" < stubs/BaseStation.sql
[ -f "$DB/BaseStation.ini" ] || cp stubs/BaseStation.ini "$DB/"
cp build/basestation/BaseStation.exe "$DB/"
sed -i -e "s#^DataBase=.*#DataBase=$DB/#" -e "s#^SMTPAddr=\$#SMTPAddr=localhost#" build/app/GAS.ini
mono build/webstandin/WebStandIn.exe "$PORT" > build/webstandin.log 2>&1 &
WEB=$!
mono build/smtpstandin/SmtpStandIn.exe 25 build/mail > build/smtpstandin.log 2>&1 &
trap "kill $WEB $!" EXIT
export MONO_IOMAP=all http_proxy=http://127.0.0.1:$PORT
if [ -n "$DISPLAY" ]; then mono build/app/PeltaRix.exe; else xvfb-run -a -s "-screen 0 1280x1024x24" mono build/app/PeltaRix.exe; fi
