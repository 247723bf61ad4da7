#!/usr/bin/env bash
# Builds both programs and their tests, then runs all tests (needs a display: run under xvfb-run).
set -e
cd "$(dirname "$0")"
export LC_ALL=ja_JP.UTF-8 MONO_IOMAP=all
# the Windows fonts that the forms name, mapped to the IPA fonts (stubs/fonts.conf)
export FONTCONFIG_FILE="$PWD/stubs/fonts.conf"
# a larger nursery means fewer collections, so fewer finalizers run while a form draws (see TestMain.FinalizeBetweenTests)
export MONO_GC_PARAMS=nursery-size=64m
dotnet build -nologo -v q 001_WindowsApplication1/WindowsApplication1.Tests
dotnet build -nologo -v q 002_ER3Update/ER3_Update.Tests
# a window manager, as on a user's desktop (with one, Mono refuses to close a form while another modal form is active)
openbox >/dev/null 2>&1 & wm=$!
rc=0
(cd 001_WindowsApplication1/WindowsApplication1.Tests/bin/Debug/net48 && timeout 1200 mono WindowsApplication1.Tests.exe "$@") || rc=1
(cd 002_ER3Update/ER3_Update.Tests/bin/Debug/net48 && mono ER3_Update.Tests.exe "$@") || rc=1
kill $wm 2>/dev/null || true
exit $rc
