#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono (xunit console runner) with the
# central server and a display; the last line is 'N passed, N failed'.
set -uo pipefail
here=$(cd "$(dirname "$0")" && pwd)
# RPOS_CENTRAL_KEEP=1 keeps the central database as it is instead of reloading it.
bash "$here/../stubs/central/start.sh" $([ -n "${RPOS_CENTRAL_KEEP:-}" ] || echo --reset) >/dev/null || exit 1
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :97 -screen 0 1920x1080x24 >/dev/null 2>&1 &
    export DISPLAY=:97
    sleep 2
fi
cd "$here"
dotnet build RPOS.Tests.vbproj -nologo -v q || exit 1
out="$here/bin/Debug/net48"
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net462
cp "$runner"/* "$out/"
cd "$out"
rm -rf RPOSDLL Log Printer && mkdir -p Log TmpImage barcode && sqlite3 RPOSDLL < RPOSDLL.sql
# The program's user settings start from their defaults, as on a new install.
rm -rf "$HOME/.local/share/.NET Foundation"/xunit.console.exe_*
# The menu tests open every screen of the program and leave its settings changed, so they run in a
# process of their own after the others (both against the same local database).
run() { MONO_IOMAP=all mono xunit.console.exe RPOS.Tests.dll -noappdomain -parallel none -maxthreads 1 "$@" | tee -a run.log; }
: > run.log
runs=2
if [ $# -gt 0 ]; then runs=1; run "$@"; else run -noclass RPOS.Tests.MenuTests; run -class RPOS.Tests.MenuTests; fi
sum() { grep -oE "$1: [0-9]+" run.log | awk '{ s += $2 } END { print s + 0 }'; }
total=$(sum Total); failed=$(( $(sum Failed) + $(sum Errors) )); skipped=$(sum Skipped)
# A runner that died before its summary counts as a failure.
[ "$(grep -c 'Total: ' run.log)" -eq "$runs" ] || failed=$(( failed + 1 ))
echo "$(( total - failed - skipped )) passed, $failed failed"
[ "$failed" -eq 0 ]
