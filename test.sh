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
# Each test class runs in a test host of its own (Mono's WinForms and GDI+ state grows with every
# window a host opens), with a fresh HOME: Mono keeps the registry (HKCU) under it. Now and then
# Mono itself aborts a host in native code (SIGABRT, "double free or corruption", seen in various
# classes); a class whose host aborted is run again, at most three times. A failed test is never run again.
run_class() {
  HOME="$(mktemp -d)" xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests/Tests.vbproj --no-build \
    --blame-hang-timeout 4m --filter "FullyQualifiedName~Tests.$1." 2>&1
}
failed=0; passed=0
for class in $(sed -n 's/^Public Class \([A-Za-z]*Tests\)$/\1/p' tests/*.vb); do
  out="$(run_class "$class")" || true
  for again in 1 2 3; do
    grep -q 'Test host process crashed' <<< "$out" || break
    grep -A1 'running when the crash' <<< "$out" | tail -1 || true
    echo "$class: the test host aborted in Mono's native code; running the class again"
    out="$(run_class "$class")" || true
  done
  echo "$out" | grep -v '^Программа Grafik+' | grep -v '^$' || true
  p=$(echo "$out" | sed -n 's/.*Passed: *\([0-9]*\),.*/\1/p' | tail -1)
  f=$(echo "$out" | sed -n 's/.*Failed: *\([0-9]*\),.*/\1/p' | tail -1)
  if [ -z "$p" ] || grep -q 'Test Run Aborted' <<< "$out"; then echo "$class: test host aborted"; f=$((${f:-0} + 1)); fi
  passed=$((passed + ${p:-0})); failed=$((failed + ${f:-0}))
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && [ "$passed" -gt 0 ]
