#!/usr/bin/env bash
# Starts AppsBox with what it needs from stubs/: builds the program and the update server's
# stand-in, runs the stand-in on 127.0.0.1:8931 as the program's HTTP proxy, and stops it when the
# program exits.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/AppsBox.vbproj -nologo -v q
dotnet build stubs/UpdateServer/UpdateServer.vbproj -nologo -v q
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe stubs/UpdateServer/www &
server=$!
trap 'kill $server' EXIT
MONO_IOMAP=all http_proxy=http://127.0.0.1:8931 mono src/bin/Debug/net48/AppsBox.exe
