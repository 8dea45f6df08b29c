#!/usr/bin/env bash
# Builds schoolApp and its tests, serves a copy of stubs/ftp with the stand-in FTP server on
# 127.0.0.1:2121 (the tests rewrite the served version there), and runs the tests under Xvfb.
set -eu
cd "$(dirname "$0")"
dotnet build tests/tests.vbproj -c Release -nologo -v q
ftproot=$(mktemp -d)
cp -r stubs/ftp/. "$ftproot"
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -d "$ftproot" -u "<FTP_USERNAME>" -P "<FTP_PASSWORD>" >/dev/null 2>&1 &
ftp=$!
trap 'kill $ftp; rm -rf "$ftproot"' EXIT
export FTP_ROOT=$ftproot TEMP=${TEMP:-/tmp}
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
xvfb-run -a mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Release/net48/tests.dll
