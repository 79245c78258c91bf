#!/usr/bin/env bash
# Builds the program and its tests, starts the download stand-in, and runs every test under Xvfb.
set -u
cd "$(dirname "$0")/.."
dotnet build tests/CWcheatDatabaseEditor.Tests.vbproj -nologo -v q || exit 1
out=tests/bin/Debug/net48
pid="$PWD/$out/scratch/nginx.pid"
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
rm -rf "$out/scratch/home"
mkdir -p "$out/scratch/tmp" "$out/scratch/home"
nginx -p stubs/ -c nginx.conf -g "pid $pid;" || exit 1
trap 'kill "$(cat "$pid")"' EXIT
# A home of its own, so no file dialog starts in a folder an earlier run left in ~/.mono.
export HOME="$PWD/$out/scratch/home" MONO_IOMAP=all TMPDIR="$PWD/$out/scratch/tmp" http_proxy=http://127.0.0.1:8089 no_proxy=
timeout 600 xvfb-run -a -s "-screen 0 1024x768x24" mono "$runner" \
  "$out/CWcheatDatabaseEditor.Tests.dll" -parallel none -noappdomain | tee "$out/scratch/result.txt"
status=${PIPESTATUS[0]}
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/echo "$((\1-\2-\3-\4)) passed, $((\2+\3)) failed"/p' "$out/scratch/result.txt" | sh
exit "$status"
