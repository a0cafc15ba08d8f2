#!/usr/bin/env python3
"""Stand-in SMTP server (not a real mail server) for 作者へ要望・不具合を報告.

Listens on 127.0.0.1:587 and speaks EHLO, STARTTLS, AUTH LOGIN, MAIL, RCPT, DATA and QUIT; each
message it receives is written, as received, to a new .eml file in OUTDIR. It delivers nothing.
For STARTTLS it makes a self-signed certificate for localhost in OUTDIR and has Mono trust it
(cert-sync --user), so point SmtpHost in SQLConvert.exe.config at localhost.

usage: smtp_server.py OUTDIR [PORT]
"""
import os
import socket
import ssl
import subprocess
import sys
import threading


def make_context(outdir):
    cert = os.path.join(outdir, "cert.pem")
    key = os.path.join(outdir, "key.pem")
    if not os.path.exists(cert):
        # a subject of its own, so that cert-sync does not take it for an older one
        subprocess.run(["openssl", "req", "-x509", "-newkey", "rsa:2048", "-nodes", "-days", "30",
                        "-keyout", key, "-out", cert, "-subj", "/CN=localhost/O=stand-in %s" % os.urandom(4).hex(),
                        "-addext", "subjectAltName=DNS:localhost,IP:127.0.0.1"],
                       check=True, capture_output=True)
        subprocess.run(["cert-sync", "--user", cert], check=True, capture_output=True)
    ctx = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    # Mono's SmtpClient starts TLS at version 1.0
    ctx.minimum_version = ssl.TLSVersion.TLSv1
    ctx.set_ciphers("DEFAULT:@SECLEVEL=0")
    ctx.load_cert_chain(cert, key)
    return ctx


class Session:
    def __init__(self, conn, ctx, outdir):
        self.conn, self.ctx, self.outdir = conn, ctx, outdir
        self.rfile = conn.makefile("rb")

    def send(self, line):
        self.conn.sendall(line.encode() + b"\r\n")

    def readline(self):
        return self.rfile.readline().decode("utf-8", "replace").rstrip("\r\n")

    def run(self):
        self.send("220 localhost ESMTP stand-in")
        tls = False
        while True:
            line = self.readline()
            cmd = line[:4].upper()
            if cmd in ("EHLO", "HELO"):
                self.send("250-localhost")
                self.send("250 AUTH LOGIN" if tls else "250 STARTTLS")
            elif line.upper() == "STARTTLS":
                self.send("220 ready for TLS")
                self.conn = self.ctx.wrap_socket(self.conn, server_side=True)
                self.rfile = self.conn.makefile("rb")
                tls = True
            elif line.upper().startswith("AUTH LOGIN"):
                self.send("334 VXNlcm5hbWU6")
                self.readline()
                self.send("334 UGFzc3dvcmQ6")
                self.readline()
                self.send("235 authenticated")
            elif cmd in ("MAIL", "RCPT", "RSET", "NOOP"):
                self.send("250 ok")
            elif cmd == "DATA":
                self.send("354 end with <CRLF>.<CRLF>")
                lines = []
                while True:
                    data = self.readline()
                    if data == ".":
                        break
                    lines.append(data[1:] if data.startswith("..") else data)
                self.save("\r\n".join(lines) + "\r\n")
                self.send("250 queued")
            elif cmd == "QUIT" or line == "":
                self.send("221 bye")
                break
            else:
                self.send("502 not implemented")
        self.conn.close()

    def save(self, message):
        names = [n for n in os.listdir(self.outdir) if n.endswith(".eml")]
        path = os.path.join(self.outdir, "%04d.eml" % (len(names) + 1))
        with open(path + ".tmp", "w", encoding="utf-8") as f:
            f.write(message)
        os.replace(path + ".tmp", path)


def main():
    outdir = sys.argv[1]
    port = int(sys.argv[2]) if len(sys.argv) > 2 else 587
    os.makedirs(outdir, exist_ok=True)
    ctx = make_context(outdir)
    srv = socket.socket(socket.AF_INET, socket.SOCK_STREAM)
    srv.setsockopt(socket.SOL_SOCKET, socket.SO_REUSEADDR, 1)
    srv.bind(("127.0.0.1", port))
    srv.listen(5)
    print("listening", flush=True)
    while True:
        conn, _ = srv.accept()
        threading.Thread(target=lambda c=conn: Session(c, ctx, outdir).run(), daemon=True).start()


if __name__ == "__main__":
    main()
