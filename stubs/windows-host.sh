#!/usr/bin/env bash
# Stand-in for a Windows machine with iTunes, Winamp, Zune and Windows Media Player installed on
# drive C. Under Mono a path such as "C:\Program Files\Winamp\winamp.exe" is one file name in the
# working folder, so each player the program checks for is an empty file of that name here, and
# each player it starts is a copy of sleep named <name>.exe that runs until it is killed.
# Usage: stubs/windows-host.sh COMMAND [ARG...]  (the command runs in the stand-in's folder, which
# WINDOWS_HOST names for a program, such as the test host, that changes its working folder)
set -e
host=${TMPDIR:-/tmp}/mediakiller-windows-host
mkdir -p "$host/bin" "$host/players"
for file in 'iTunes\itunes.exe' 'Winamp\winamp.exe' 'Zune\Zune.exe' 'Windows Media Player\wmplayer.exe'; do
    : > "$host/C:\\Program Files\\$file"
done
for name in ITunes.exe winamp.exe zune.exe wmplayer.exe; do
    cp -f "$(command -v sleep)" "$host/players/$name"
    printf '#!/bin/sh\nexec "%s" infinity\n' "$host/players/$name" > "$host/bin/$name"
    chmod +x "$host/bin/$name"
done
cd "$host"
WINDOWS_HOST=$host PATH="$host/bin:$PATH" exec "$@"
