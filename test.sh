#!/usr/bin/env bash
# Builds every part and runs every test (forms under a virtual X display).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build Parts.slnx
trap 'bash sites.sh stop' EXIT
bash sites.sh
# One test project at a time: the form programs share one X display.
xvfb-run -a dotnet test Parts.slnx --no-build -m:1
