#!/usr/bin/env bash
# Builds when needed and starts DalroVan under mono (needs an X display; Xvfb where there is none).
set -u
cd "$(dirname "$0")"
exe=002_DalroVan/src/bin/Debug/net48/DalroVan.exe
[ -f "$exe" ] || dotnet build 002_DalroVan/src/DalroVan.vbproj -nologo -v q || exit 1
export MONO_IOMAP=all LANG=de_CH.UTF-8
exec mono "$exe" "$@"
