#!/bin/bash
# Installs what is missing, builds everything and runs every test project under Xvfb.
set -e
cd "$(dirname "$0")"
./setup.sh
gcc -shared -fPIC -O2 -Wall -o stubs/libwinmm.so stubs/winmm.c
dotnet build Projects.slnx
export MONO_IOMAP=all LD_LIBRARY_PATH="$PWD/stubs"
for project in */tests/*.*proj; do
    timeout 900 xvfb-run -a dotnet test --no-build "$project"
done
