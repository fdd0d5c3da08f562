#!/usr/bin/env bash
# Starts one of the two programs under Mono with the stand-ins of stubs/ (build them first):
#   bash start.sh vb    the VB program "QQSCaller Demo"
#   bash start.sh cs    the C# program "QQSCaller Demo V1.2"
# The caller's requests are read from $QQSCALLER_EVENTS, else from caller.events here, emptied at
# each start; what reaches the devices is printed, or written to $QQSCALLER_LOG when that is set.
set -euo pipefail
cd "$(dirname "$0")"
case "${1:-}" in
  vb) program=src/bin/Debug/net48/App.exe ;;
  cs) program=src/CSharp/bin/Debug/net48/QQSCallerDemo.exe ;;
  *) echo "usage: bash start.sh vb|cs" >&2; exit 2 ;;
esac
export MONO_REGISTRY_PATH=$PWD/stubs/registry LD_LIBRARY_PATH=$PWD/stubs/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}
if [ -z "${QQSCALLER_EVENTS:-}" ]; then
  export QQSCALLER_EVENTS=$PWD/caller.events
  : > "$QQSCALLER_EVENTS"
fi
exec mono "$program"
