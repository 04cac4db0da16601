#!/bin/bash
# Builds and starts the program under Mono (and Xvfb when no display is set).
cd "$(dirname "$0")/.."
bash scripts/install.sh || exit 1
dotnet build 003_ShakenHagakiMaker/src/ShakenHagakiMaker.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
. scripts/xvfb.sh
cd 003_ShakenHagakiMaker/src/bin/Debug/net48 && exec mono ShakenHagakiMaker.exe "$@"
