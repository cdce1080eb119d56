#!/usr/bin/env bash
# Builds both programs, the stubs and the tests, starts the stand-ins, runs the tests under Xvfb and
# stops the stand-ins it started. Ends non-zero when the build or a test fails.
set -e
root=$(cd "$(dirname "$0")" && pwd)
cd "$root"
dotnet build ReportSmartClient.slnx
. stubs/standins.sh
trap stop_standins EXIT
start_standin SqlServer 1433
start_standin ReportServer 80
xvfb-run -a mono tests/bin/Debug/Tests.exe
