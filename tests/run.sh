#!/usr/bin/env bash
# Builds the program, the local service replacement (stubs/Server) and the tests, starts the
# replacement on a free local port, then runs the tests under Mono and Xvfb with http_proxy
# pointing at it. Ends with the line "N passed, N failed" and exits non-zero when a test fails.
set -u
cd "$(dirname "$0")/.."
dotnet build tests/Rakux2Shoppy.Tests/Rakux2Shoppy.Tests.vbproj -nologo -v q || exit 1
out=tests/Rakux2Shoppy.Tests/bin/Debug/net48
pkgs=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
# The runner sits beside the tests so that Application.StartupPath is the folder that holds the
# program's img/ and css/ files.
cp -r "$pkgs/xunit.runner.console/2.9.3/tools/net48/." "$out/"
if [ -f stubs/Server/StubServer.vbproj ]; then
  dotnet build stubs/Server/StubServer.vbproj -nologo -v q || exit 1
  port=$((20000 + RANDOM % 20000))
  mono stubs/Server/bin/Debug/net48/StubServer.exe "$port" &
  server=$!
  trap 'kill $server 2>/dev/null' EXIT
  export http_proxy=http://127.0.0.1:$port
  sleep 1
fi
log=$(mktemp)
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono "$out/xunit.console.exe" "$out/Rakux2Shoppy.Tests.dll" -noshadow 2>&1 | tee "$log"
rc=${PIPESTATUS[0]}
line=$(grep -E "Total: [0-9]+" "$log" | tail -1)
rm -f "$log"
if [ -z "$line" ]; then echo "0 passed, 1 failed"; exit 1; fi
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line")
failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line")
skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
[ "$rc" -eq 0 ] && [ "$failed" -eq 0 ] && [ "$errors" -eq 0 ]
