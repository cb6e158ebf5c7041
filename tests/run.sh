#!/usr/bin/env bash
# Builds TelreNo and its tests and runs them with NUnit under Mono and Xvfb.
set -u
cd "$(dirname "$0")/.."
dotnet build stubs/EfstaRegister/EfstaRegister.vbproj -v q -nologo >/dev/null && dotnet build tests/TelreNo.Tests/TelreNo.Tests.vbproj -v q -nologo 2>&1 | grep -E " error |Build succeeded|FAILED" | sort -u
[ "${PIPESTATUS[0]}" = 0 ] || { echo "0 passed, 1 failed"; exit 1; }
konsole=$(ls ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
bin=tests/TelreNo.Tests/bin/Debug/net48
# Settings, tenant file and desktop of the test run live in a fresh folder of their own.
umgebung=$(mktemp -d)
mkdir -p "$umgebung/Desktop"
export XDG_CONFIG_HOME="$umgebung/config" XDG_DATA_HOME="$umgebung/data" XDG_DESKTOP_DIR="$umgebung/Desktop"
# Ein Fenstermanager (openbox) auf der Xvfb-Anzeige: erst mit ihm meldet Mono den Dialogen Activated.
LANG=de_DE.UTF-8 MONO_IOMAP=all timeout 1800 xvfb-run -a -s "-screen 0 1600x1000x24" sh -c 'openbox & sleep 1; mono "$0" "$1" --labels=After --result="$2"' "$konsole" "$bin/TelreNo.Tests.dll" "$bin/TestResult.xml" > "$bin/nunit.log" 2>&1
grep -E "^(=> |  (Failed|Error|Passed|Skipped)|[0-9]+\) |   at |Test Count)" "$bin/nunit.log" | grep -v "^=> " | head -200
passed=$(grep -o 'passed="[0-9]*"' "$bin/TestResult.xml" 2>/dev/null | head -1 | tr -dc 0-9)
failed=$(grep -o 'failed="[0-9]*"' "$bin/TestResult.xml" 2>/dev/null | head -1 | tr -dc 0-9)
[ -n "$passed" ] || { tail -30 "$bin/nunit.log"; echo "0 passed, 1 failed"; exit 1; }
echo "$passed passed, $failed failed"
[ "$failed" = 0 ]
