#!/bin/bash
# Builds and starts Class Alert, with the stand-in for its website (stubs/VersionServer) serving
# stubs/VersionServer/version.dat on 127.0.0.1; the stand-in stops when the program ends.
set -e
cd "$(dirname "$0")"
dotnet build -nologo -v q src/ClassAlert.vbproj
dotnet build -nologo -v q stubs/VersionServer/VersionServer.vbproj
port=${VERSION_PORT:-8380}
mono stubs/VersionServer/bin/Debug/net48/VersionServer.exe "$port" stubs/VersionServer/version.dat &
trap "kill $!" EXIT
http_proxy=http://127.0.0.1:$port mono src/bin/Debug/net48/ClassAlert.exe
