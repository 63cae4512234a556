#!/usr/bin/env bash
# Usage: ./start.sh ObnoVik|ObnoVik.Updater [arguments]
# Lays out an install folder as the Windows installer would (both programs, dictionary.xml,
# resources/, the OpenVPN configurations) and starts the program there with mono on the
# current display.
set -euo pipefail
cd "$(dirname "$0")"
program=${1:-ObnoVik}
shift || true
install=${OBNOVIK_INSTALL:-$PWD/install}
dotnet build 002_ObnoVik/src/ObnoVik.vbproj -nologo -v q -o "$install"
# The programs keep obnovik.ini and obnovik.log in the local application data folder.
mkdir -p "${XDG_DATA_HOME:-$HOME/.local/share}"
cd "$install"
exec mono "$program.exe" "$@"
