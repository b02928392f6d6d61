#!/usr/bin/env bash
# Builds every part, starts what the tests need (the SQL Server stand-in on a new database, the three
# sites, a display), runs every test,
# stops what it started, and prints "N passed, N failed".
set -u
cd "$(dirname "$0")"
export MONO_IOMAP=all
dotnet build all.slnx -nologo -v q || exit 1

pids=()
trap 'kill "${pids[@]}" 2>/dev/null; wait 2>/dev/null; rm -f "${db:-}"' EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:97
fi
db=$(mktemp -u --suffix=.db)
dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll "$db" 005_humanresource/src/humanresource.sql >/dev/null & pids+=($!)
for site in 004_WebForms:8004 006_LoanSlicer:8006 007_HelloWorld:8007; do
  bash serve-site.sh "${site%%:*}/src" "${site##*:}" >/dev/null & pids+=($!)
done
for i in $(seq 60); do (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 1; done
for port in 8004 8006 8007; do
  for i in $(seq 60); do curl -sf -o /dev/null "http://127.0.0.1:$port/" && break; sleep 1; done
done

# The tests run in the runner's own domain (-noappdomain): Mono can hang when it unloads a test domain
# whose timer thread it aborts in the middle of a sort. So the runner runs from the VB tests' folder,
# with their config (the program's connection string).
runner=$(dirname "$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)")
bin=tests/VbTests/bin/Debug/net48
cp "$runner"/xunit.console.exe "$runner"/xunit.runner.*.dll "$bin"/
cp "$bin"/VbTests.dll.config "$bin"/xunit.console.exe.config
mono "$bin"/xunit.console.exe tests/*/bin/Debug/net48/*Tests.dll -parallel none -noshadow -noappdomain | tee test-output.log
awk '/^ +[A-Za-z]+ +Total:/ { gsub(",", ""); t += $3; f += $7 + $5 }
     END { printf "%d passed, %d failed\n", t - f, f; exit (f > 0 || t == 0) }' test-output.log
