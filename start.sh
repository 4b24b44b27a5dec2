#!/bin/sh
# Builds if needed and starts the Plugin Builder with /c as its start folder (its drive "C:").
set -e
here=$(cd "$(dirname "$0")" && pwd)
exe="$here/src/bin/Debug/net48/ModSwapPluginBuilder.exe"
dotnet build "$here/src" -nologo -v q >/dev/null || dotnet build "$here/src" -nologo
mkdir -p "/c/Program Files/Close Combat/ModSwapBuilder"
[ -f "/c/Program Files/Close Combat/ModSwapBuilder/mod.txt" ] || cp "$here/src/mod.txt" "/c/Program Files/Close Combat/ModSwapBuilder/mod.txt"
# The archiver under its Windows name: FileExists and Shell look for the file literally named so,
# and Shell then starts it by the same name with its backslashes read as folders.
mkdir -p "/c/C:/Program Files/WinZip"
ln -sf "$here/stubs/wzzip" '/c/C:\Program Files\WinZip\wzzip.exe'
ln -sf "$here/stubs/wzzip" "/c/C:/Program Files/WinZip/wzzip.exe"
export PATH="$here/stubs:$PATH" MONO_IOMAP=all
cd /c
exec mono "$exe" "$@"
