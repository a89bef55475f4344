#!/usr/bin/env bash
# Builds CARİ TAKİP and starts it under Mono; "./run.sh test" builds and runs the tests instead (see README.md).
set -eo pipefail
cd "$(dirname "$0")"
mkdir -p ~/.fonts
ln -sf /usr/share/fonts/truetype/liberation/LiberationSans-Regular.ttf ~/.fonts/arial.ttf
ln -sf /usr/share/fonts/truetype/dejavu/DejaVuSans.ttf ~/.fonts/tahoma.ttf
export MONO_IOMAP=all LANG=tr_TR.UTF-8
if [ "$1" = test ]; then
    dotnet build tests/Tests.vbproj -nologo -v q
    cd tests/bin/Debug/net48
    xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe Tests.dll -noappdomain 2>&1 | grep -v "Gtk-WARNING\|fallback 'C' locale" | tee test.log || true
    sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' test.log |
        { read -r t e f s; echo "$((t - e - f - s)) passed, $((e + f)) failed, $s skipped"; [ "$((e + f))" = 0 ] && [ "$t" -gt 0 ]; }
else
    dotnet build src/CARTAKP.vbproj -nologo -v q
    exec mono src/bin/Debug/net48/CARTAKP.exe "$@"
fi
