#!/usr/bin/env bash
# Runs every test assembly under tests/ with xunit.runner.console under Mono, in a virtual display.
set -eu
cd "$(dirname "$0")"
export MONO_IOMAP=all
# Mono 6.8's collector (concurrent major, small nursery) aborts while the client builds its ~500 report windows; these settings do not.
export MONO_GC_PARAMS=major=marksweep,nursery-size=64m
RUNNER=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
dlls=()
for proj in */*.vbproj; do
  name=$(basename "$proj" .vbproj)
  dlls+=("$(dirname "$proj")/bin/Debug/net48/$name.dll")
done
[ ${#dlls[@]} -eq 0 ] && { echo "no test projects"; exit 0; }
run() { timeout 300 xvfb-run -a -s "-screen 0 1280x1024x24" mono "$RUNNER" "${dlls[@]}" -parallel none -noshadow < /dev/null; }
# Now and then Mono spins while it unloads a finished test assembly's domain (its timer thread aborted mid-sort),
# after that assembly's tests have all run; a run that hangs (timeout's 124) is run once more.
run || { rc=$?; [ $rc -eq 124 ] || exit $rc; echo "the test run hung in Mono's domain unload; running it once more"; run; }
