#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Mono with the program's fonts.conf, on a
# virtual display where there is none. Prints "N passed, N failed" and exits non-zero when a test fails.
cd "$(dirname "$0")/.." || exit 1
dotnet build tests/CriarCrachas.Tests/CriarCrachas.Tests.vbproj -nologo -v q || exit 1
out=tests/CriarCrachas.Tests/bin/Debug/net48
rm -f "$out/resultado.xml"
export FONTCONFIG_FILE="$PWD/$out/fonts.conf"
run=(mono "$out/xunit.console.exe" "$out/CriarCrachas.Tests.dll" -noappdomain -noshadow -xml "$out/resultado.xml")
if [ -n "$DISPLAY" ]; then "${run[@]}"; else xvfb-run -a -s "-screen 0 1280x1024x24" "${run[@]}"; fi
rc=$?
passed=$(grep -o '<assembly [^>]*' "$out/resultado.xml" 2>/dev/null | grep -o ' passed="[0-9]*"' | grep -o '[0-9]*')
failed=$(grep -o '<assembly [^>]*' "$out/resultado.xml" 2>/dev/null | grep -o ' failed="[0-9]*"' | grep -o '[0-9]*')
echo "${passed:-0} passed, ${failed:-0} failed"
[ -n "$passed" ] || rc=1
exit $rc
