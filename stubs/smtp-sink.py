#!/usr/bin/env python3
# Stand-in for the mail server clsEmail sends through (System.Net.Mail.SmtpClient): an SMTP sink on
# 127.0.0.1 that takes every message, accepts any login (AUTH PLAIN/LOGIN), and saves each message into a
# folder as <n>.eml, with the envelope sender and recipients as X-Envelope-From / X-Envelope-To lines on top.
# Usage: smtp-sink.py [--port 25] [--dir /tmp/smtp-sink]
import argparse, os, socketserver, threading

ap = argparse.ArgumentParser()
ap.add_argument("--port", type=int, default=25)
ap.add_argument("--dir", default="/tmp/smtp-sink")
args = ap.parse_args()
os.makedirs(args.dir, exist_ok=True)
lock = threading.Lock()


class Session(socketserver.StreamRequestHandler):
    def reply(self, line):
        self.wfile.write(line.encode() + b"\r\n")

    def handle(self):
        sender, rcpts = "", []
        self.reply("220 localhost sink")
        while True:
            line = self.rfile.readline()
            if not line:
                return
            cmd = line.decode("utf-8", "replace").strip()
            verb = cmd[:4].upper()
            if verb == "EHLO":
                self.reply("250-localhost")
                self.reply("250 AUTH PLAIN LOGIN")
            elif verb == "HELO":
                self.reply("250 localhost")
            elif verb == "AUTH":
                parts = cmd.split()
                if parts[1].upper() == "LOGIN":
                    for prompt in ("334 VXNlcm5hbWU6", "334 UGFzc3dvcmQ6")[len(parts) - 2:]:
                        self.reply(prompt)
                        self.rfile.readline()
                elif len(parts) == 2:
                    self.reply("334 ")
                    self.rfile.readline()
                self.reply("235 OK")
            elif verb == "MAIL":
                sender, rcpts = cmd.split(":", 1)[1].strip(), []
                self.reply("250 OK")
            elif verb == "RCPT":
                rcpts.append(cmd.split(":", 1)[1].strip())
                self.reply("250 OK")
            elif verb == "DATA":
                self.reply("354 End with .")
                body = []
                while True:
                    data = self.rfile.readline()
                    if data in (b".\r\n", b".\n", b""):
                        break
                    body.append(data[1:] if data.startswith(b"..") else data)
                with lock:
                    n = len(os.listdir(args.dir)) + 1
                    with open(os.path.join(args.dir, "%d.eml" % n), "wb") as f:
                        f.write(("X-Envelope-From: %s\r\nX-Envelope-To: %s\r\n" % (sender, ", ".join(rcpts))).encode())
                        f.writelines(body)
                self.reply("250 OK")
            elif verb == "QUIT":
                self.reply("221 Bye")
                return
            else:
                self.reply("250 OK")


socketserver.ThreadingTCPServer.allow_reuse_address = True
server = socketserver.ThreadingTCPServer(("127.0.0.1", args.port), Session)
print("smtp sink on 127.0.0.1:%d, saving to %s" % (args.port, args.dir), flush=True)
server.serve_forever()
