#!/usr/bin/env bash
# Installs what is missing, starts the database, builds the program and starts it on $DISPLAY.
set -e
cd "$(dirname "$0")"
need=""
command -v mono > /dev/null || need="$need mono-complete"
command -v mariadbd > /dev/null || need="$need mariadb-server"
fc-list 2> /dev/null | grep -qi wqy || need="$need fonts-wqy-microhei"
if [ -n "$need" ]; then apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $need; fi
bash db/start.sh
dotnet build src/SEAL.vbproj
cd src/bin/Debug/net48
MONO_IOMAP=all exec mono SEAL.exe
