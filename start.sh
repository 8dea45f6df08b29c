#!/usr/bin/env bash
# Builds schoolApp and starts it on the sample data: the data folder (default ./data) is copied
# from stubs/server on first use and kept afterwards, so a restart sees the same day's records.
# The stand-in FTP server (stubs/ftp on 127.0.0.1:2121) runs while the program does.
set -eu
cd "$(dirname "$0")"
data=$(realpath -m "${1:-data}")
dotnet build src/schoolApp.vbproj -c Release -nologo -v q
out=src/bin/Release/net48
if [ ! -d "$data" ]; then
  cp -r stubs/server "$data"
  mkdir -p "$data/attendance" "$data/explicitSchedule"
fi
sed -i -e "/name=\"localServerLocation\"/{n;s|<value>.*</value>|<value>$data</value>|}" \
       -e "/name=\"updateServerAddress\"/{n;s|<value>.*</value>|<value>127.0.0.1:2121</value>|}" "$out/schoolApp.exe.config"
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -d stubs/ftp -u "<FTP_USERNAME>" -P "<FTP_PASSWORD>" >/dev/null 2>&1 &
ftp=$!
trap 'kill $ftp' EXIT
export TEMP=${TEMP:-/tmp}
if [ -n "${DISPLAY:-}" ]; then
  mono "$out/schoolApp.exe"
else
  xvfb-run -a mono "$out/schoolApp.exe"
fi
