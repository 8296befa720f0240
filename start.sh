#!/bin/bash
# Builds and starts the program. Where they are missing, it gives the program folder its settings
# file (obtano.mdb), Conf.DAT, the gb folder and an empty database, made from src/Database.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src/IxraTor.vbproj -nologo -v q
cd src/bin/Debug/net48
[ -f obtano.mdb ] || sqlite3 obtano.mdb < Database/obtano.sql
[ -f IxraTor.db ] || sqlite3 IxraTor.db < Database/IxraTor.sql
mkdir -p gb docs xls
[ -f Conf.DAT ] || printf '\r\n\r\n%s\r\n%s\r\n' "$PWD/docs" "$PWD/xls" > Conf.DAT
MONO_IOMAP=all exec mono IxraTor.exe
