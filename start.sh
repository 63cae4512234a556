#!/usr/bin/env bash
# Usage: ./start.sh ObnoVik|ObnoVik.Updater [arguments]
# Points the vendor's hosts at this machine and starts their stand-in when it is not running,
# lays out an install folder as the Windows installer would (both programs, dictionary.xml,
# resources/, the OpenVPN configurations, OpenVPN and the TAP driver installer with the adapter
# installed) and starts the program there with mono on the current display.
set -euo pipefail
cd "$(dirname "$0")"
program=${1:-ObnoVik}
shift || true
install=${OBNOVIK_INSTALL:-$PWD/install}
bash stubs/VendorService/setup.sh
running() {
  for p in $(pgrep -f 'ObnoVik(\.Updater)?\.exe'); do
    [ "/proc/$p/cwd" -ef "$install" ] && return
  done
  return 1
}
for stub in VendorService OpenVPN TapInstall; do
  dotnet build stubs/$stub/$stub.vbproj -nologo -v q -o "$PWD/standin" >/dev/null
done
if ! (exec 3<>/dev/tcp/127.0.0.1/443) 2>/dev/null; then
  nohup mono standin/VendorService.exe > standin/service.log 2>&1 &
  # The client starts the updater to update and the updater's Exit starts the client: the stand-in
  # started here ends when the last of the programs that run from the install folder has ended.
  trap "while running; do sleep 1; done; kill $!" EXIT
  sleep 2
fi
dotnet build ObnoVik/src/ObnoVik.vbproj -nologo -v q -o "$install" >/dev/null
# Mono looks for a program at its path with the backslashes turned into folders, but runs it and
# File.Exists finds it under the literal name: both names are laid out.
lay() {
  mkdir -p "$install/$(dirname "$2")"
  cp "standin/$1" "$install/$2"
  ln -sf "$2" "$install/${2//\//\\}"
}
lay openvpn.exe openvpn/bin/openvpn.exe
lay tapinstall.exe openvpn/driver/i386/tapinstall.exe
[ -e "$install/tap0901.installed" ] || : > "$install/tap0901.installed"
chmod +x "$install"/*.exe "$install"/openvpn/*/*.exe "$install"/openvpn/driver/*/*.exe
# The programs keep obnovik.ini, obnovik.log and proclist.xml in the local application data
# folder; XmlDocument.Load reads "\proclist.xml" as a URI, which turns the backslash into a slash.
data=${XDG_DATA_HOME:-$HOME/.local/share}
mkdir -p "$data"
[ -L "$data/proclist.xml" ] || ln -s "$data\\proclist.xml" "$data/proclist.xml"
cd "$install"
mono "$program.exe" "$@"
