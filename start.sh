#!/bin/bash
# Starts the built program under Mono the way its users run it. The app-data folder is read from
# PATH_APP in src/Globals.vb; the shipped data/ is copied there only when that folder has none.
set -e
here=$(cd "$(dirname "$0")" && pwd)
sub=$(sed -n 's/.*PATH_APP As String = .*ApplicationData), "\(.*\)")/\1/p' "$here/src/Globals.vb" | tr '\\' '/')
appdata="${XDG_CONFIG_HOME:-$HOME/.config}/$sub"
if [ ! -d "$appdata/data" ]; then
  mkdir -p "$appdata"
  cp -r "$here/src/data" "$appdata/data"
fi
export MONO_IOMAP=all PATH="$here/stubs:$PATH"
exe=$(ls "$here"/src/bin/*/net48/*.exe | head -1)
if [ -z "$DISPLAY" ]; then
  exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$exe" "$@"
fi
exec mono "$exe" "$@"
