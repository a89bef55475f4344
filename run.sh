#!/usr/bin/env bash
# Builds CARİ TAKİP and starts it under Mono (see README.md).
set -e
cd "$(dirname "$0")"
mkdir -p ~/.fonts
ln -sf /usr/share/fonts/truetype/liberation/LiberationSans-Regular.ttf ~/.fonts/arial.ttf
ln -sf /usr/share/fonts/truetype/dejavu/DejaVuSans.ttf ~/.fonts/tahoma.ttf
dotnet build src/CARTAKP.vbproj -nologo -v q
MONO_IOMAP=all LANG=tr_TR.UTF-8 exec mono src/bin/Debug/net48/CARTAKP.exe "$@"
