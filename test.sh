#!/usr/bin/env bash
# Builds everything (Grafik.sln) and runs the tests under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=ru_RU.UTF-8 DOTNET_CLI_UI_LANGUAGE=en DOTNET_CLI_TELEMETRY_OPTOUT=1
export ALSA_CONFIG_PATH="$PWD/stubs/alsa-null.conf"
dotnet build Grafik.sln -nologo -v q
# The update server's host names point at this machine, where stubs/UpdateServer stands in for it.
grep -q 'updates\.example' /etc/hosts || echo '127.0.0.1 updates.example www.updates.example' >> /etc/hosts
# The virtual printer (.ci/run sets it up) needs the CUPS scheduler running.
pgrep -x cupsd >/dev/null || ! command -v cupsd >/dev/null || cupsd
# The program starts a helper as "<its folder>\Resurse\<exe>"; Mono takes the helper's own folder
# from that path only up to its last "/", the folder above the program's, so the helpers'
# libraries (Module1.dll, OfficeStubs.dll) are found through MONO_PATH.
export MONO_PATH="$PWD/tests/bin/Debug/Resurse"
# A fresh HOME per run: Mono keeps the registry (HKCU) under it, so runs do not share settings.
HOME="$(mktemp -d)" xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests/Tests.vbproj --no-build --blame-hang-timeout 4m
