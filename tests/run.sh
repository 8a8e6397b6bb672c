#!/usr/bin/env bash
# Builds both programs, the KERNEL32 profile stand-in and the tests, then runs the tests from the
# build's own folder under Xvfb, with a window manager to maximise forms.
set -e
cd "$(dirname "$0")"
dotnet build Tests.vbproj
cd bin/Debug/net48
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" \
    sh -c 'openbox >/dev/null 2>&1 & sleep 1; mono xunit.console.exe Tests.dll -noappdomain -parallel none'
