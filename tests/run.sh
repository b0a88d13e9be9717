#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb), builds the program and its tests and runs them under Xvfb.
set -eu
cd "$(dirname "$0")"
need=""
command -v mono >/dev/null || need="$need mono-complete"
command -v xvfb-run >/dev/null || need="$need xvfb xauth fonts-dejavu-core"
if [ -n "$need" ]; then
    apt-get update -q && DEBIAN_FRONTEND=noninteractive apt-get install -y -q --no-install-recommends $need
fi
dotnet build -c Release -v q -nologo
cd bin/Release/net48
ALSA_CONFIG_PATH="$(cd ../../../../stubs && pwd)/alsa-null.conf" MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono nunit3-console.exe ZDivide.Tests.dll --inprocess --workers=0 --noheader "$@"
