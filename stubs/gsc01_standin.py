#!/usr/bin/env python3
# Stand-in for the GSC-01 stage controller (not the real device): it opens a pseudo-terminal,
# links its name at the path given on the command line, prints that path and answers the
# program's serial commands from its own memory, one CR LF line each:
#   ?:V          -> GSC01,<serial>,<version>,<revision>,<build>
#   ?:P          -> the 28 stored settings, comma separated
#   P:<28 ints>  -> stores them and answers OK
#   anything else, or a malformed P: line -> NG
import os, pty, sys, tty

IDENTITY = "GSC01,STUB000001,1.00,001,261215"
# Factory values (differ from the program's own defaults, so that a LOAD shows a change).
FACTORY = [1000, 10000, 100, 500, 2000, 150, 800, 800, 0, 1, 0, 1, 1, 0, 1, 1, 0, 10,
           0, 100, 0, 1, 0, 1, 660, 330, 0, 0]


def answer(line, stored):
    if line == "?:V":
        return IDENTITY
    if line == "?:P":
        return ",".join(str(v) for v in stored)
    if line.startswith("P:"):
        try:
            values = [int(v) for v in line[2:].split(",")]
        except ValueError:
            return "NG"
        if len(values) == len(stored):
            stored[:] = values
            return "OK"
    return "NG"


def main():
    path = sys.argv[1]
    master, slave = pty.openpty()
    tty.setraw(slave)
    if os.path.lexists(path):
        os.remove(path)
    os.symlink(os.ttyname(slave), path)
    print(path, flush=True)
    stored = list(FACTORY)
    buf = b""
    # The slave stays open here, so the program may open and close the port as often as it likes.
    while True:
        buf += os.read(master, 1024)
        while b"\n" in buf:
            raw, buf = buf.split(b"\n", 1)
            line = raw.decode("ascii", "replace").strip()
            if line:
                os.write(master, (answer(line, stored) + "\r\n").encode("ascii"))


if __name__ == "__main__":
    main()
