#!/bin/bash
# Builds VALVOTRO and the stand-in for Windows folders (stubs/), prepares the working folder run/
# from VALVOTRO/ (each file as the single name C:\VALVOTRO\<file>, kept when it already exists),
# then starts the program there under Mono.
set -e
cd "$(dirname "$0")"
dotnet build src/VALVOTRO.vbproj -nologo -v q -o build
mkdir -p run
gcc -shared -fPIC -o run/winfolders.so stubs/winfolders.c -ldl -lpthread
for f in VALVOTRO/*; do
    n="run/C:\\VALVOTRO\\$(basename "$f")"
    [ -e "$n" ] || cp "$f" "$n"
done
cd run
LD_PRELOAD="$PWD/winfolders.so" exec mono ../build/VALVOTRO.exe
