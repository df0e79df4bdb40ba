#!/bin/bash
# Builds the program, its stand-ins and the tests, and runs the tests under Mono and Xvfb.
set -e
root=$(cd "$(dirname "$0")/.." && pwd)
out=$root/tests/out
dotnet build -nologo -v q "$root/tests/DynoMonitor.Tests.vbproj" -o "$out"
gcc -shared -fPIC -O2 -o "$out/ptyfix.so" "$root/stubs/ptyfix/ptyfix.c" -ldl
runner=$(find "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3" -path '*net472/xunit.console.exe' | head -1)
cd "$out"
# The tests' file dialogs would leave Mono's last folder (~/.mono/mwf_config) in a deleted test folder.
cp ~/.mono/mwf_config "$out/mwf_config" 2>/dev/null || rm -f "$out/mwf_config"
set +e
MONO_IOMAP=all LD_PRELOAD="$out/ptyfix.so" timeout 2400 xvfb-run -a -s "-screen 0 1280x1024x24" \
    mono --debug "$runner" DynoMonitor.Tests.dll -noshadow -noappdomain -parallel none -verbose "$@" | tee "$out/results.txt"
status=${PIPESTATUS[0]}
if [ -f "$out/mwf_config" ]; then cp "$out/mwf_config" ~/.mono/; else rm -f ~/.mono/mwf_config; fi
total=$(grep -oE 'Total: [0-9]+' "$out/results.txt" | tail -1 | grep -oE '[0-9]+')
failed=$(grep -oE 'Failed: [0-9]+' "$out/results.txt" | tail -1 | grep -oE '[0-9]+')
errors=$(grep -oE 'Errors: [0-9]+' "$out/results.txt" | tail -1 | grep -oE '[0-9]+')
echo "$((${total:-0} - ${failed:-0})) passed, $((${failed:-0} + ${errors:-0})) failed"
exit $status
