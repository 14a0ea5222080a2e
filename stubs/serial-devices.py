#!/usr/bin/env python3
# Stand-in for the two serial devices: the RFID reader (clsReadRFiD, clsSerialPort) and the barcode scanner
# (clsScannerSerialPort). socat makes a pseudo-terminal pair for each; the program opens one end by the path
# in app.config (RFiDPortName /tmp/ttyRFID, ScannerPortName /tmp/ttyScanner), this script plays the device on
# the other end (the same path + ".dev"):
#   reader:  answers each poll "@ru" CR with "ru" + the tag + CR (the program keeps the reply from its third
#            character on), 0.2 s after the poll, as a reader takes to read the tag;
#   scanner: sends each code read from --codes FILE or, without it, from stdin (one a line) followed by CR;
#            codes sent while the program has the port closed wait in the pty and arrive together at its next open.
# Usage: serial-devices.py [--tag TAG] [--codes FILE [--delay SECONDS]] [--rfid PATH] [--scanner PATH]
import argparse, os, signal, subprocess, sys, threading, time

ap = argparse.ArgumentParser()
ap.add_argument("--tag", default="0000000001")
ap.add_argument("--codes")
ap.add_argument("--rfid", default="/tmp/ttyRFID")
ap.add_argument("--scanner", default="/tmp/ttyScanner")
ap.add_argument("--delay", type=float, default=1.0, help="seconds between scanned codes from a file")
args = ap.parse_args()


def pty_pair(link):
    for path in (link, link + ".dev"):
        if os.path.lexists(path):
            os.unlink(path)
    # ignoreeof on the program's end: it closes the port after each read and opens it again later.
    proc = subprocess.Popen(["socat", "pty,raw,echo=0,ignoreeof,link=" + link,
                             "pty,raw,echo=0,link=" + link + ".dev"])
    for _ in range(50):
        if os.path.exists(link) and os.path.exists(link + ".dev"):
            break
        time.sleep(0.1)
    return proc, os.open(link + ".dev", os.O_RDWR | os.O_NOCTTY)


def reader(fd):
    buf = b""
    while True:
        try:
            buf += os.read(fd, 256)
        except OSError:  # socat has ended
            return
        while b"@ru\r" in buf:
            buf = buf[buf.index(b"@ru\r") + 4:]
            time.sleep(0.2)
            os.write(fd, b"ru" + args.tag.encode() + b"\r")


def scanner(fd):
    source = open(args.codes) if args.codes else sys.stdin
    for line in source:
        if line.strip():
            os.write(fd, line.strip().encode() + b"\r")
            if args.codes:
                time.sleep(args.delay)


signal.signal(signal.SIGTERM, lambda *a: sys.exit(0))
procs = []
for link, play in ((args.rfid, reader), (args.scanner, scanner)):
    proc, fd = pty_pair(link)
    procs.append(proc)
    threading.Thread(target=play, args=(fd,), daemon=True).start()
print("reader on %s, scanner on %s" % (args.rfid, args.scanner), flush=True)
try:
    procs[0].wait()
finally:
    for proc in procs:
        proc.terminate()
        proc.wait()
