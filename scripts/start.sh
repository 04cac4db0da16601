#!/bin/bash
# Builds and starts the program under Mono (and Xvfb when no display is set).
cd "$(dirname "$0")/.."
bash scripts/install.sh || exit 1
dotnet build ShakenHagakiMaker/ShakenHagakiMaker.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
. scripts/xvfb.sh
cd ShakenHagakiMaker/bin/Debug/net48 && exec mono ShakenHagakiMaker.exe "$@"
