#!/usr/bin/env bash
# Builds every part and runs every test (forms under a virtual X display).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build Parts.slnx
trap 'bash sites.sh stop' EXIT
bash sites.sh
# One test project at a time, each with an X display of its own for the form programs; each
# display has a number of its own, as the server of the one before may still be ending.
failed=0
display=100
for project in tests/*/*Tests.*proj; do
    display=$((display + 1))
    xvfb-run -a -n $display dotnet test "$project" --no-build || failed=1
done
exit $failed
