#!/usr/bin/env bash
# Stand-in for the PLC, a device: it sends the process values to alarm.exe over a serial line.
# socat makes a pseudo-terminal, linked at PORT, for the program to open (its CommPort setting in
# alarm.exe.config). Once a second the PLC takes the next line of its input, if one is there,
# and sends the newest line it has: the values of var_1, var_2, ... each followed by ";".
#   bash stubs/plc.sh /tmp/alarm-com            then type lines such as  85;1;
#   bash stubs/plc.sh /tmp/alarm-com < values.txt
port=${1:?usage: plc.sh PORT}
exec socat - pty,raw,echo=0,link="$port" < <(
    line=""
    while :; do
        if read -r -t 0 && IFS= read -r next; then line=$next; fi
        if [ -n "$line" ]; then printf '%s\n' "$line"; fi
        sleep 1
    done)
