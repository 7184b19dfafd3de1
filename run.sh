#!/usr/bin/env bash
# Builds and starts the program under Mono. The update server stand-in (stubs/UpdateServer) runs
# behind http_proxy while the program runs, and is stopped when the program ends.
set -e
cd "$(dirname "$0")"
dotnet build src/GoldDriveSpace5.vbproj -nologo -v q
dotnet build stubs/UpdateServer/UpdateServer.vbproj -nologo -v q
port=${UPDATE_PORT:-8753}
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe "$port" &
server=$!
trap 'kill $server 2>/dev/null' EXIT
MONO_IOMAP=all http_proxy=http://127.0.0.1:$port mono src/bin/Debug/net48/GoldDriveSpace5.exe "$@"
