#!/usr/bin/env bash
# Starts one program under Mono, after the stand-ins it needs; stops those it started when it ends.
#   ./start.sh ReportSmartClient1    or    ./start.sh ReportSmartClient
# Without a display: xvfb-run -a ./start.sh ReportSmartClient1
set -e
root=$(cd "$(dirname "$0")" && pwd)
. "$root/stubs/standins.sh"
trap stop_standins EXIT
case "$1" in
    ReportSmartClient1) program=ReportSmartClient1/bin/Debug/ReportSmartClient1.exe
        start_standin ReportServer 80 ;;
    ReportSmartClient) program=ReportSmartClient/bin/Debug/ReportSmartClient.exe ;;
    *) echo "usage: $0 ReportSmartClient1|ReportSmartClient" >&2; exit 2 ;;
esac
start_standin SqlServer 1433
mono "$root/$program"
