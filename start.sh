#!/bin/bash
# Starts the program the way a user starts it on this machine: builds it, puts the default
# config.ini into its data folder as an installer would, starts the stand-ins of stubs/ (the
# vendor's server, the desktop's opener, Explorer and the updater) and runs it under Mono on
# $DISPLAY. UPDATE_XML names the update file the server stand-in serves; STANDIN_LOG is where the
# stand-ins record what reached them.
set -e
root=$(cd "$(dirname "$0")" && pwd)
dotnet build "$root/src/VideoConvert.vbproj" -nologo -v q
dotnet build "$root/stubs/server/UpdateServer.vbproj" -nologo -v q
data="${XDG_CONFIG_HOME:-$HOME/.config}/AMVConverterStudio/AMVConverterStudio"
[ -f "$data/config.ini" ] || { mkdir -p "$data"; cp "$root/src/config.ini" "$data/"; }
# A .NET Framework installation leaves this key; the update check looks for it.
mkdir -p "/etc/mono/registry/LocalMachine/software/microsoft/net framework setup/ndp/v3.5"
export STANDIN_LOG="${STANDIN_LOG:-/tmp/standin.log}" port="${STANDIN_PORT:-8650}"
mono "$root/stubs/server/bin/Debug/net48/UpdateServer.exe" "$port" "${UPDATE_XML:-$root/stubs/server/update.xml}" "$STANDIN_LOG" &
server=$!
trap 'kill $server' EXIT
# The forms are laid out for Tahoma, which fonts.conf adds to the system's fonts.
export http_proxy="http://127.0.0.1:$port" PATH="$root/stubs/desktop:$PATH" MONO_IOMAP=all FONTCONFIG_FILE="$root/fonts.conf"
cd "$root/src/bin/Debug/net48"
mono AMVConverterStudio.exe
