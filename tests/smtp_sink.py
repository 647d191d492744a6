"""A small SMTP sink for the tests: takes every message on 127.0.0.1:PORT and writes it to DIR as an .eml file.
Usage: smtp_sink.py PORT DIR"""
import os, socketserver, sys, time

class Session(socketserver.StreamRequestHandler):
    def reply(self, line):
        self.wfile.write((line + "\r\n").encode())

    def handle(self):
        self.reply("220 sink ready")
        while True:
            line = self.rfile.readline().decode(errors="replace").strip()
            verb = line[:4].upper()
            if not line or verb == "QUIT":
                self.reply("221 bye")
                return
            if verb == "DATA":
                self.reply("354 end with .")
                data = []
                for raw in iter(self.rfile.readline, b""):
                    if raw in (b".\r\n", b".\n"):
                        break
                    data.append(raw[1:] if raw.startswith(b"..") else raw)
                with open(os.path.join(sys.argv[2], "%d.eml" % time.time_ns()), "wb") as f:
                    f.write(b"".join(data))
                self.reply("250 stored")
            elif verb == "EHLO":
                self.reply("250 sink")
            else:
                self.reply("250 ok")

os.makedirs(sys.argv[2], exist_ok=True)
socketserver.ThreadingTCPServer.allow_reuse_address = True
socketserver.ThreadingTCPServer(("127.0.0.1", int(sys.argv[1])), Session).serve_forever()
