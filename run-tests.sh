#!/usr/bin/env bash
# Installs what the build and the tests need (as root, on a clean machine), starts the database
# stand-in and, when no display is given, a virtual one, builds, and runs the tests under Mono.
set -e
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! fc-list 2>/dev/null | grep -qi ipagothic; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth fonts-ipafont-gothic >/dev/null
fi
cmp -s fonts/60-ms-japanese.conf /etc/fonts/conf.d/60-ms-japanese.conf || cp fonts/60-ms-japanese.conf /etc/fonts/conf.d/
bash stubs/db.sh --fresh mt1001_test
bash stubs/db.sh mt1001
if [ -z "${DISPLAY:-}" ]; then
  # Xvfb takes the first display that is free and writes its number to fd 3
  d=$(mktemp)
  Xvfb -displayfd 3 -screen 0 1280x1024x24 3>"$d" >/dev/null 2>&1 &
  for i in $(seq 100); do [ -s "$d" ] && break; sleep 0.1; done
  export DISPLAY=:$(head -1 "$d")
fi
dotnet build tests/MT1001.Tests.vbproj -nologo -v q
runner=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe
MONO_IOMAP=all mono "$runner" tests/bin/Debug/net48/MT1001.Tests.dll -parallel none -noshadow
