#!/usr/bin/env python3
# Stand-in for the SPuWa scale, not the real device: socat joins its standard input and output to
# a pseudo-terminal that the program opens as a serial port. "!?" is answered with ">", "!d " with
# "d<alive>,<front>,<back>" and LF. Each cell's 24-bit counts come from the grams lying on it,
# read at each sample from the file named as the first argument ("300 100": front and back).
import os, sys

ZERO = (120000, -80000)            # counts with nothing on the cell
COUNTS_PER_GRAM = (767.6, -824.2)  # the back cell counts downward

alive = 0
while True:
    byte = os.read(0, 1)
    if not byte:
        break
    if byte != b"!":
        continue
    query = os.read(0, 1)
    if query == b"?":
        os.write(1, b">")
    elif query == b"d":
        alive += 1
        with open(sys.argv[1]) as weights:
            grams = [float(g) for g in weights.read().split()]
        counts = [round(ZERO[i] + grams[i] * COUNTS_PER_GRAM[i]) % 2 ** 24 for i in (0, 1)]
        os.write(1, b"d%d,%d,%d\n" % (alive, counts[0], counts[1]))
