#!/usr/bin/env bash
# Builds the program, starts the stand-ins it talks to, and runs it under the pt-BR culture.
set -u
cd "$(dirname "$0")"
dotnet build src/ObnoLio.vbproj -nologo -v q || exit 1
. stubs/standins.sh
imagens_da_empresa src/bin/Debug/net48
backup_da_empresa src/bin/Debug/net48
cd src/bin/Debug/net48
LANG=pt_BR.UTF-8 MONO_IOMAP=all mono ObnoLio.exe
