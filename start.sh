#!/usr/bin/env bash
# Usage: ./start.sh ObnoVik|ObnoVik.Updater [arguments]
# Points the vendor's hosts at this machine and starts their stand-in when it is not running,
# lays out an install folder as the Windows installer would (both programs, dictionary.xml,
# resources/, the OpenVPN configurations) and starts the program there with mono on the
# current display.
set -euo pipefail
cd "$(dirname "$0")"
program=${1:-ObnoVik}
shift || true
install=${OBNOVIK_INSTALL:-$PWD/install}
bash stubs/VendorService/setup.sh
if ! (exec 3<>/dev/tcp/127.0.0.1/443) 2>/dev/null; then
  dotnet build stubs/VendorService/VendorService.vbproj -nologo -v q -o "$PWD/standin"
  nohup mono standin/VendorService.exe > standin/service.log 2>&1 &
  sleep 2
fi
dotnet build 002_ObnoVik/src/ObnoVik.vbproj -nologo -v q -o "$install"
chmod +x "$install"/*.exe
# The programs keep obnovik.ini and obnovik.log in the local application data folder.
mkdir -p "${XDG_DATA_HOME:-$HOME/.local/share}"
cd "$install"
exec mono "$program.exe" "$@"
