#!/usr/bin/env python3
"""Stand-in for the wireline depth panel, which is a device that cannot be had here.

It talks on standard input and output, which socat joins to the pseudo-terminal that the program
opens as COM1. On "D" it answers one data frame built from its current reading, on "V" a short
summary of its settings; other bytes are ignored. The readings come from a text file, one reading
a line: units code, direction, depth, line speed, tension, pressure 1, pressure 2. Each "D" takes
the next line and the panel stays on the last one.

Frame columns (1-based): 1 units, 2 status, 3 direction, 4 display mode, 5 sign, 6 space,
7-12 depth, 14-19 line speed, 21-26 tension, 28-33 pressure 1, 35-40 pressure 2, one space
between fields, numbers right-aligned, ended with CR LF: 43 bytes with pressures (one space
before CR LF), 28 without.
A depth of 10000 or more takes columns 7-13 and moves every later field one column right.

usage: depth_panel.py READINGS [--no-pressures]
"""
import os
import sys

STATUS = "0"
DISPLAY_MODE = "0"


def frame(reading, pressures):
    units, direction, depth, speed, tension, pressure1, pressure2 = reading
    value = float(depth)
    sign = "-" if value < 0 else " "
    fields = [f"{abs(value):.1f}".rjust(7 if abs(value) >= 10000 else 6),
              speed.rjust(6), tension.rjust(6)]
    if pressures:
        fields += [pressure1.rjust(6), pressure2.rjust(6)]
    text = units + STATUS + direction + DISPLAY_MODE + sign + " " + " ".join(fields)
    return (text + (" " if pressures else "") + "\r\n").encode("ascii")


def summary(readings_name, pressures, line, count):
    return ("DEPTH PANEL PARAMETERS\r\n"
            f"Pressures: {'ENABLED' if pressures else 'DISABLED'}\r\n"
            f"Frame length: {43 if pressures else 28} bytes\r\n"
            f"Readings: {readings_name}, line {line} of {count}\r\n").encode("ascii")


def main():
    readings_name = sys.argv[1]
    pressures = "--no-pressures" not in sys.argv[2:]
    with open(readings_name) as readings_file:
        readings = [line.split() for line in readings_file if line.strip()]
    current = 0
    while True:
        byte = os.read(0, 1)
        if not byte:
            return
        if byte == b"D":
            os.write(1, frame(readings[current], pressures))
            current = min(current + 1, len(readings) - 1)
        elif byte == b"V":
            os.write(1, summary(readings_name, pressures, current + 1, len(readings)))


if __name__ == "__main__":
    main()
