#!/usr/bin/env bash
# Builds the four programs into bin/, builds each part's tests, runs them with xunit.console under
# Mono inside Xvfb, and ends with one line "N passed, N failed" for all parts together.
set -u
cd "$(dirname "$0")"
export LANG=de_DE.UTF-8 MONO_IOMAP=all
for project in 001_hpsuite/src/hpsuite.vbproj 002_talteria/src/talteria.vbproj \
               003_WindowsApplication1/src/WindowsApplication1.vbproj 004_hp/src/App.vbproj; do
    dotnet build -m:1 -nologo -v q "$project" || exit 1
done
passed=0
failed=0
for project in tests/*/*.Tests.vbproj; do
    dotnet build -m:1 -nologo -v q "$project" || exit 1
    out=$(dirname "$project")/bin
    name=$(basename "$project" .vbproj)
    (cd "$out" && timeout 900 xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe "$name.dll" -noappdomain -xml result.xml)
    if [ -f "$out/result.xml" ]; then
        passed=$((passed + $(grep -o 'passed="[0-9]*"' "$out/result.xml" | head -1 | tr -dc 0-9)))
        failed=$((failed + $(grep -o 'failed="[0-9]*"' "$out/result.xml" | head -1 | tr -dc 0-9)))
        rm -f "$out/result.xml"
    else
        failed=$((failed + 1))
    fi
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ]
