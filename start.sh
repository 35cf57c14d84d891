#!/usr/bin/env bash
# Starts the label program under Mono on Linux.
#   ./start.sh [DATA_FOLDER]          build (incremental), lay out the data folder on first use, run
#   ./start.sh --layout DATA_FOLDER   only lay out the data folder (the tests use this)
# DATA_FOLDER (default ~/MILT30-data) plays the part of %ALLUSERSPROFILE%: the program reads
# DATA_FOLDER/Application Data/Zalnotra/MILT30/MILT30.cfg and the databases and folders it names.
set -euo pipefail
top=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
bin="$top/001_WindowsApplication1/src/bin/Debug"
layout_only=0
if [ "${1:-}" = "--layout" ]; then layout_only=1; shift; fi
data=$(mkdir -p "${1:-$HOME/MILT30-data}" && cd "${1:-$HOME/MILT30-data}" && pwd)

if [ "$layout_only" = 0 ]; then
  dotnet build "$top/001_WindowsApplication1/src/WindowsApplication1.vbproj" -nologo -v q >&2
fi

milt="$data/Application Data/Zalnotra/MILT30"
if [ ! -f "$milt/MILT30.cfg" ]; then
  src="$top/001_WindowsApplication1/src/Data"
  mkdir -p "$milt/Log" "$milt/Temp/BC"
  for db in MILT30.mdb MDNDC.mdb MILT30.mpd; do
    rm -f "$milt/$db"; sqlite3 "$milt/$db" < "$src/$db.sql"
  done
  cp -r "$src/Log" "$src/Resource" "$milt/"
  sed "s#@DATA@\\\\#$milt/#" "$src/MILT30.cfg" > "$milt/MILT30.cfg"
fi
[ "$layout_only" = 1 ] && exit 0

if [ -z "${DISPLAY:-}" ]; then
  DISPLAY=$("$top/.ci/xvfb") || exit 1
  export DISPLAY
fi
"$top/.ci/printer" || echo "No printer queue: printing will fail." >&2
cd "$bin"
MONO_IOMAP=all ALLUSERSPROFILE="$data" exec mono WindowsApplication1.exe
