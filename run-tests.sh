#!/usr/bin/env bash
# Builds the program and its tests, starts the stand-ins they need, runs the tests under Xvfb and
# the pt-BR culture, and ends with a line "N passed, N failed". Arguments go to the NUnit console
# runner, e.g. --where "class=~Login".
set -u
cd "$(dirname "$0")"
dotnet build tests/ObnoLio.Tests -nologo -v q || exit 1
OBNOLIO_NOVO=1 . stubs/standins.sh
imagens_da_empresa tests/ObnoLio.Tests/bin/Debug/net48
backup_da_empresa tests/ObnoLio.Tests/bin/Debug/net48
runner=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')nunit.consolerunner/3.16.3/tools/nunit3-console.exe
out=$(mktemp)
# A native crash in libgdiplus (a double free on the finalizer thread) can abort Mono, whose crash
# report may then hang: the runner gets a time limit, and when it ends without its summary it runs
# once more. A failed test is never run again.
for try in 1 2; do
    (cd tests/ObnoLio.Tests/bin/Debug/net48 && LANG=pt_BR.UTF-8 MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
        timeout -k 30 1200 mono "$runner" ObnoLio.Tests.dll --inprocess --noresult "$@") 2>&1 | tee "$out"
    summary=$(grep -m1 'Test Count:' "$out")
    [ -n "$summary" ] && break
    echo "The test runner ended without its summary (try $try of 2)."
done
passed=$(sed -n 's/.*Passed: \([0-9]*\).*/\1/p' <<<"$summary")
failed=$(sed -n 's/.*Failed: \([0-9]*\).*/\1/p' <<<"$summary")
rm -f "$out"
echo "${passed:-0} passed, ${failed:-1} failed"
[ -n "$summary" ] && [ "${passed:-0}" -gt 0 ] && [ "${failed:-1}" -eq 0 ]
