#!/usr/bin/env bash
# Starts the stand-ins (SQL Server, SMTP, FTP, printer) when they are not running yet, then the
# program, under Xvfb when there is no display. The database lives in build/sqldata, mail in
# build/mail, the FTP folder in build/ftp.
ROOT="$(cd "$(dirname "$0")" && pwd)"
cd "$ROOT"
. scripts/setup.sh
install_missing
start_printer
mkdir -p build
if [ ! -f build/ProductionReport/ProductionReport.exe ] || \
   [ -n "$(find ProductionReport stubs -newer build/ProductionReport/ProductionReport.exe -type f \( -name '*.vb' -o -name '*.cs' -o -name '*.resx' -o -name '*proj' \) | head -1)" ]; then
  dotnet build ProductionReport/src/ProductionReport.vbproj -nologo -v q || exit 1
fi
# The remote-support program the web-API stand-in serves.
[ -f build/TeamViewerQS/TeamViewerQS.exe ] || dotnet build stubs/teamviewer/TeamViewerQS.csproj -nologo -v q || exit 1
port_open 1433 || start_sql_server "$ROOT/build/sqldata" || exit 1
start_smtp "$ROOT/build/mail" || exit 1
start_ftp "$ROOT/build/ftp" || exit 1
start_webapi "$ROOT/build/webapi-requests.jsonl" || exit 1
# The internet check pings this host instead of a public address.
export PingHost="${PingHost:-127.0.0.1}"
cd build/ProductionReport
if [ -z "${DISPLAY:-}" ]; then
  exec xvfb-run -a -s "-screen 0 1920x1200x24" bash "$ROOT/start.sh" "$@"
fi
# The main window asks to be maximized and the dialogs show their titles: on a display without a
# window manager, one is started, as a desktop has.
xprop -root _NET_SUPPORTING_WM_CHECK 2>/dev/null | grep -q "window id" || { openbox >/dev/null 2>&1 & sleep 1; }
exec mono ProductionReport.exe "$@"
