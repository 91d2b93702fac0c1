#!/bin/sh
# Builds the AppKeyX.dll stand-in as libAppKeyX.so (the name Mono looks for) into the folder given, or into bin/ beside this script.
set -e
dir=$(cd "$(dirname "$0")" && pwd)
out=${1:-$dir/bin}
mkdir -p "$out"
gcc -shared -fPIC -O2 -o "$out/libAppKeyX.so" "$dir/appkeyx.c"
