#!/bin/bash
# Starts the PDA service stand-in on 127.0.0.1:8080 and the program in the work folder calisma/
# (its connect.ini points at that service, a local database file and the exchange folder takas/).
set -eu
cd "$(dirname "$0")"
dotnet build stubs/PdaService/PdaService.vbproj -nologo -v q
dotnet build src/tordevia.vbproj -nologo -v q
cd calisma
mkdir -p takas
mono ../stubs/PdaService/bin/Debug/net48/PdaService.exe servis.db http://127.0.0.1:8080/Service.asmx takas/ &
servis=$!
trap 'kill $servis' EXIT
FONTCONFIG_FILE=$PWD/../fonts.conf MONO_IOMAP=all LANG=de_CH.UTF-8 mono ../src/bin/Debug/net48/tordevia.exe
