#!/usr/bin/env bash
# Builds the program and the account service stand-in (stubs/AccountService), starts the stand-in on
# 127.0.0.1:${PORT:-8765}, points the program's ServerLoc setting at it and opens the program, under
# xvfb-run where there is no display.
set -e
cd "$(dirname "$0")"
port=${PORT:-8765}
dotnet build src -o out/lordatia -v q -nologo
dotnet build stubs/AccountService -o out/AccountService -v q -nologo
mono out/AccountService/AccountService.exe "$port" &
trap 'kill $!' EXIT
sed -i "s#<value>http://[^<]*</value>#<value>http://127.0.0.1:$port/</value>#" out/lordatia/lordatia.exe.config
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then mono out/lordatia/lordatia.exe; else xvfb-run -a mono out/lordatia/lordatia.exe; fi
