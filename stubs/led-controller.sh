#!/bin/sh
# Stand-in for the RGB LED controller (stubs/, not part of the program): offers the program a serial
# line named COM10 in the current folder, a pty made by socat, and prints each 5-byte frame
# it receives as its byte values, one frame a line, e.g. "250 225 200 0 0".
socat -u pty,raw,echo=0,link=COM10 - | stdbuf -oL od -An -v -tu1 -w5 | stdbuf -oL tr -s ' ' | stdbuf -oL sed 's/^ //'
