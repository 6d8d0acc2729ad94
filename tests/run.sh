#!/bin/bash
# Builds the program and its tests, then runs the tests under Mono on a virtual X display.
cd "$(dirname "$0")/.." || exit 1
dotnet build tests/WhiteThemeSample.Tests.vbproj -nologo -v q -clp:ErrorsOnly || exit 1
root=$(dotnet msbuild tests/WhiteThemeSample.Tests.vbproj -getProperty:NuGetPackageRoot | tail -1)
runner="${root%/}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
out=$(mktemp)
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" tests/bin/Debug/net48/WhiteThemeSample.Tests.dll -noshadow -parallel none 2>&1 | tee "$out"
rc=${PIPESTATUS[0]}
sum=$(grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*" "$out" | tail -1)
rm -f "$out"
[ -n "$sum" ] || { echo "0 passed, 1 failed"; exit 1; }
total=$(echo "$sum" | sed -E 's/Total: ([0-9]+).*/\1/')
bad=$(( $(echo "$sum" | sed -E 's/.*Errors: ([0-9]+), Failed: ([0-9]+)/\1 + \2/') ))
echo "$((total - bad)) passed, $bad failed"
[ "$rc" -eq 0 ] && [ "$bad" -eq 0 ] && [ "$total" -gt 0 ]
