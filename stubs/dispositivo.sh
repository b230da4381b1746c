#!/usr/bin/env bash
# Stand-in for the data-acquisition device. socat links two pseudo-terminals like a null-modem
# cable; the program's end is printed (type it into PUERTO). Each whole number read from standard
# input, one a line, is sent as the frame 100, 200, high byte, low byte, one frame per 1/Fs
# seconds (Fs from the environment, default 10). Each byte that arrives from the program is printed
# as a line. After the input ends it listens a few seconds more, then closes the pair.
set -u
dir=$(mktemp -d)
socat pty,raw,echo=0,link="$dir/programa" pty,raw,echo=0,link="$dir/dispositivo" &
while [ ! -e "$dir/programa" ] || [ ! -e "$dir/dispositivo" ]; do sleep 0.1; done
echo "$dir/programa"
exec 3<>"$dir/dispositivo"
stdbuf -oL od -An -tu1 -v -w1 <&3 | while read -r byte; do echo "$byte"; done &
periodo=$(awk "BEGIN { print 1 / ${Fs:-10} }")
while read -r valor; do
    printf -v trama '\\x%02x' 100 200 $((valor >> 8 & 255)) $((valor & 255))
    printf "$trama" >&3
    sleep "$periodo"
done
sleep 3
pkill -P $$ 2>/dev/null
rm -rf "$dir"
