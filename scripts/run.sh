#!/usr/bin/env bash
# Builds and starts one program of the suite under the current display:
#   scripts/run.sh Velsaza|IxteTix|AutoUpdater [arguments...]
set -e
ROOT=$(cd "$(dirname "$0")/.." && pwd)
cd "$ROOT"
name=${1:?usage: scripts/run.sh Velsaza|IxteTix|AutoUpdater [args]}; shift
case "$name" in
  Velsaza) proj=Velsaza/src/Velsaza.vbproj ;;
  IxteTix) proj=IxteTix/src/IxteTix.vbproj ;;
  # The updater the programs use: the copy beside Velsaza.exe (-AM: beside IxteTix.exe), which it restarts.
  AutoUpdater) proj=Velsaza/src/Velsaza.vbproj
    case " ${*^^} " in *" -AM "*) proj=IxteTix/src/IxteTix.vbproj ;; esac ;;
  Showcase) proj=examples/Showcase/Showcase.vbproj ;;
  *) echo "unknown program: $name" >&2; exit 2 ;;
esac
bash scripts/setup.sh
dotnet build "$proj" -nologo -v q
source scripts/services.sh
export MONO_IOMAP=all
exe=$(dirname "$proj")/bin/Debug/net48/$name.exe
cd "$(dirname "$exe")"
exec mono "$name.exe" "$@"
