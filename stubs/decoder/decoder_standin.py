#!/usr/bin/env python3
"""Stand-in for the transponder decoder (a serial device that cannot be had here).

It starts socat, which makes a pseudo-terminal at PORT for Practice2 (Config: the
decoder's port), prints "port PORT" once the port is there, and sends every line it is
fed, from FILE or stdin, as the decoder sends its records. It computes nothing: laps
are Practice2's work. Line format (ASCII, one record a line, sent with CR LF):
  P,<transponder no>,<decoder time ms>,<hits>,<signal strength>   a passing
  N,<decoder time ms>,<noise level>                               a noise sample
Lines starting with # and blank lines are skipped; other lines are refused on stderr.
Fed from stdin it ends at end of input; fed from FILE it keeps the port until Ctrl-C.

  python3 stubs/decoder/decoder_standin.py [--port /tmp/ttyDEC1] [--delay SECONDS] [FILE]
"""
import argparse, os, re, signal, subprocess, sys, time

RECORD = re.compile(r"^(P,\d+,\d+,\d+,\d+|N,\d+,\d+)$")

ap = argparse.ArgumentParser(description="decoder stand-in on a pseudo-terminal")
ap.add_argument("--port", default="/tmp/ttyDEC1", help="path of the port for Practice2")
ap.add_argument("--delay", type=float, default=0, help="seconds between two records")
ap.add_argument("file", nargs="?", help="records to send (default: stdin)")
args = ap.parse_args()

signal.signal(signal.SIGTERM, lambda *_: sys.exit(0))
# socat copies its stdin to the pseudo-terminal and ends when that pipe closes, so it
# never outlives this process.
socat = subprocess.Popen(["socat", "-u", "STDIN", f"pty,raw,echo=0,link={args.port}"],
                         stdin=subprocess.PIPE)
try:
    while not os.path.exists(args.port):
        time.sleep(0.05)
    print("port", args.port, flush=True)
    feed = open(args.file) if args.file else sys.stdin
    for line in iter(feed.readline, ""):
        line = line.strip()
        if not line or line.startswith("#"):
            continue
        if not RECORD.match(line):
            print("not a record:", line, file=sys.stderr, flush=True)
            continue
        socat.stdin.write(line.encode("ascii") + b"\r\n")
        socat.stdin.flush()
        time.sleep(args.delay)
    if args.file:
        signal.pause()
except KeyboardInterrupt:
    pass
finally:
    socat.stdin.close()
    socat.wait()
