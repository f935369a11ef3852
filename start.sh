#!/usr/bin/env bash
# Starts the SQL Server stand-in on fresh sample data and the mail receiver, then the program.
set -e
cd "$(dirname "$0")"
dotnet build stubs/SqlServer -c Release -v q -nologo
dotnet build src -v q -nologo
dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll --port 1433 > sqlserver.log 2>&1 &
SQL=$!
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox mail &
MAIL=$!
trap 'kill $SQL $MAIL 2>/dev/null' EXIT
until grep -q listening sqlserver.log; do sleep 0.2; done
mkdir -p "$HOME/Desktop"  # the confirmed-orders exports (cmde.pdf, cmde.xlsx) go there
export LANG=fr_FR.UTF-8 MONO_IOMAP=all
X=""; [ -n "${DISPLAY:-}" ] || X="xvfb-run -a"
$X mono src/bin/Debug/net48/WindowsApplication1.exe
