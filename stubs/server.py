#!/usr/bin/python3
# Stands in for the maker's server that TechAssist talks to: one file tree,
# read over HTTP on port 80 under /TechAssist/, written over FTP on port 21 with the
# account of Fonctions.vb, and SMTP on port 26 (STARTTLS offered) that records each
# message. Loopback only. Started and stopped by start-server.sh / stop-server.sh.
#
#   server.py seed APP_DIR FILES_DIR   lay out the starting content from APP_DIR/System
#   server.py serve                    run the three servers (settings from TA_* env vars)

import email
import email.policy
import logging
import os
import posixpath
import signal
import sys
import threading
import time
import urllib.parse
import warnings
import zipfile
from http.server import SimpleHTTPRequestHandler, ThreadingHTTPServer
from io import BytesIO

FTP_USER = "uploader@ftp-host.example"   # as written in Fonctions.vb
FTP_PASSWORD = "FTP_PASSWORD"
HOST = "127.0.0.1"


def in_license(files, path):
    """True when path lies in the licence part of the tree (License/, any letter case)."""
    rel = os.path.relpath(os.path.realpath(path), os.path.realpath(files))
    first = rel.split(os.sep)[0]
    return first == ".." or first.lower() == "license"


# ---------------------------------------------------------------- starting content

def first_line(path):
    with open(path, "rb") as f:
        data = f.read().decode("utf-8-sig", "replace")
    return (data.splitlines() or [""])[0].strip()


def zip_folder(src, dest):
    """Like ZipFile.CreateFromDirectory(src, dest, Optimal, includeBaseDirectory:=True):
    entries are stored under the folder's name (SPEC/..., TSB/..., ABV/...)."""
    base = os.path.basename(src.rstrip("/"))
    with zipfile.ZipFile(dest, "w", zipfile.ZIP_DEFLATED) as z:
        if not os.path.isdir(src):
            z.writestr(base + "/", b"")
        for dirpath, dirnames, filenames in os.walk(src):
            dirnames.sort()
            rel = os.path.relpath(dirpath, src)
            arc = base if rel == "." else posixpath.join(base, *rel.split(os.sep))
            if not dirnames and not filenames:
                z.writestr(arc + "/", b"")
            for name in sorted(filenames):
                z.write(os.path.join(dirpath, name), posixpath.join(arc, name))


def seed(app, files):
    crlf = "\r\n"
    for d in ("Update/TA", "Update/BD", "Messagerie", "License", "DEL"):
        os.makedirs(os.path.join(files, d), exist_ok=True)
    # Messagerie/COMPTE.ta: the account list (plain lines), empty at first.
    open(os.path.join(files, "Messagerie", "COMPTE.ta"), "wb").close()

    ver_file = os.path.join(app, "System", "FILE", "VER.ta")
    if os.path.isfile(ver_file):
        ver = first_line(ver_file)
        d = os.path.join(files, "Update", "TA", ver)
        os.makedirs(d, exist_ok=True)
        with open(os.path.join(d, "VER.ta"), "w", newline="") as f:
            f.write(ver + crlf)
    else:
        print("warning: no %s: no Update/TA/<version>/VER.ta" % ver_file, file=sys.stderr)

    bd = os.path.join(app, "System", "BD")
    bdver_file = os.path.join(bd, "BDVER.ta")
    bdlist = ""
    if os.path.isfile(bdver_file):
        v = first_line(bdver_file)
        d = os.path.join(files, "Update", "BD", v)
        os.makedirs(os.path.join(d, "BD"), exist_ok=True)
        with open(bdver_file, "rb") as f:
            bdver = f.read()
        for p in (os.path.join(d, "BDVER.ta"), os.path.join(d, "BD", "BDVER.ta")):
            with open(p, "wb") as f:
                f.write(bdver)
        modlist = b""
        for sub in ("UPDATE", "Update"):
            p = os.path.join(bd, sub, "ModList.ta")
            if os.path.isfile(p):
                with open(p, "rb") as f:
                    modlist = f.read()
                break
        with open(os.path.join(d, "ModList.ta"), "wb") as f:
            f.write(modlist)
        for part in ("SPEC", "TSB", "ABV"):
            src = os.path.join(bd, part)
            if not os.path.isdir(src):
                print("warning: no %s: %s.uta holds an empty folder" % (src, part), file=sys.stderr)
            zip_folder(src, os.path.join(d, "BD", part + ".uta"))
        bdlist = v + crlf
    else:
        print("warning: no %s: BDLIST.ta is empty" % bdver_file, file=sys.stderr)
    with open(os.path.join(files, "Update", "BD", "BDLIST.ta"), "w", newline="") as f:
        f.write(bdlist)


# ---------------------------------------------------------------- HTTP

def make_http_handler(files):
    class Handler(SimpleHTTPRequestHandler):
        server_version = "TechAssistStub/1"

        def send_head(self):
            path = urllib.parse.unquote(urllib.parse.urlsplit(self.path).path)
            if path in ("", "/"):
                body = b"TechAssist server stand-in\n"
                self.send_response(200)
                self.send_header("Content-Type", "text/plain")
                self.send_header("Content-Length", str(len(body)))
                self.end_headers()
                return BytesIO(body)
            parts = [p for p in posixpath.normpath(path).split("/") if p]
            if len(parts) < 2 or parts[0] != "TechAssist" or ".." in parts or "\0" in path:
                self.send_error(404)
                return None
            full = os.path.join(files, *parts[1:])
            if in_license(files, full):
                self.send_error(403)
                return None
            if not os.path.isfile(full):
                self.send_error(404)
                return None
            try:
                f = open(full, "rb")
            except OSError:
                self.send_error(404)
                return None
            self.send_response(200)
            self.send_header("Content-Type", "application/octet-stream")
            self.send_header("Content-Length", str(os.fstat(f.fileno()).st_size))
            self.end_headers()
            return f

    return Handler


# ---------------------------------------------------------------- FTP

def make_ftp_server(files):
    from pyftpdlib.authorizers import DummyAuthorizer
    from pyftpdlib.handlers import FTPHandler
    from pyftpdlib.servers import FTPServer

    class Authorizer(DummyAuthorizer):
        # Under License/ files may be written, but never read back or listed.
        def has_perm(self, username, perm, path=None):
            if perm in "rl" and path is not None and in_license(files, path):
                return False
            return super().has_perm(username, perm, path)

    class Handler(FTPHandler):
        banner = "TechAssist server stand-in"

        def ftp_RNTO(self, path):
            # Nothing may be moved out of License/ (where it could be read).
            if self._rnfr and in_license(files, self._rnfr) and not in_license(files, path):
                self._rnfr = None
                self.respond("550 Not allowed.")
                return
            return super().ftp_RNTO(path)

    auth = Authorizer()
    auth.add_user(FTP_USER, FTP_PASSWORD, files, perm="elradfmwT")
    Handler.authorizer = auth
    return FTPServer((HOST, 21), Handler)


# ---------------------------------------------------------------- SMTP

class Recorder:
    """Writes each message as NNN.eml (as received) and NNN.txt (readable), and a line in mail.log."""

    def __init__(self, mail):
        self.mail = mail

    async def handle_DATA(self, server, session, envelope):
        n = len([f for f in os.listdir(self.mail) if f.endswith(".eml")]) + 1
        stem = os.path.join(self.mail, "%03d" % n)
        raw = envelope.content if isinstance(envelope.content, bytes) else envelope.content.encode()
        with open(stem + ".eml", "wb") as f:
            f.write(raw)
        subject, body = "", ""
        try:
            msg = email.message_from_bytes(raw, policy=email.policy.default)
            subject = str(msg["subject"] or "")
            part = msg.get_body(preferencelist=("plain", "html")) or msg
            body = part.get_content()
        except Exception as e:  # keep the raw message even if it cannot be decoded
            body = "(undecodable: %s)\n%s" % (e, raw.decode("utf-8", "replace"))
        login = ""
        if session.authenticated and session.auth_data is not None:
            login = getattr(session.auth_data, "login", b"") or b""
            login = login.decode("utf-8", "replace") if isinstance(login, bytes) else str(login)
        tls = "yes" if session.ssl else "no"
        with open(stem + ".txt", "w", encoding="utf-8") as f:
            f.write("From: %s\nTo: %s\nSubject: %s\nTLS: %s\nLogin: %s\n\n%s" % (
                envelope.mail_from, ", ".join(envelope.rcpt_tos), subject, tls, login,
                body.replace("\r\n", "\n")))
        with open(os.path.join(self.mail, "mail.log"), "a", encoding="utf-8") as f:
            f.write("%03d %s tls=%s login=%s from=%s to=%s subject=%s\n" % (
                n, time.strftime("%Y-%m-%d %H:%M:%S"), tls, login, envelope.mail_from,
                ",".join(envelope.rcpt_tos), subject))
        return "250 Message accepted for delivery"


def make_smtp(mail, cert, key):
    import ssl
    from aiosmtpd.controller import Controller
    from aiosmtpd.smtp import AuthResult

    def accept_any(server, session, envelope, mechanism, auth_data):
        return AuthResult(success=True, auth_data=auth_data)

    ctx = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
    ctx.load_cert_chain(cert, key)
    # Mono's SmtpClient asks SslStream for SslProtocols.Default, i.e. TLS 1.0 only, which
    # OpenSSL 3 refuses at its default security level: let TLS 1.0 through (loopback only).
    with warnings.catch_warnings():
        warnings.simplefilter("ignore", DeprecationWarning)
        ctx.minimum_version = ssl.TLSVersion.TLSv1
    ctx.set_ciphers("DEFAULT:@SECLEVEL=0")
    return Controller(Recorder(mail), hostname=HOST, port=26,
                      server_hostname="localhost", tls_context=ctx, require_starttls=False,
                      authenticator=accept_any, auth_require_tls=False)


# ---------------------------------------------------------------- main

def serve():
    files = os.environ["TA_FILES_DIR"]
    mail = os.environ["TA_MAIL_DIR"]
    logging.basicConfig(level=logging.INFO, format="%(asctime)s %(name)s %(message)s")
    os.makedirs(mail, exist_ok=True)

    # The threads started below inherit this mask: the main thread alone takes the signals.
    signal.pthread_sigmask(signal.SIG_BLOCK, {signal.SIGTERM, signal.SIGINT})
    httpd = ThreadingHTTPServer((HOST, 80), make_http_handler(files))
    ftpd = make_ftp_server(files)
    smtpd = make_smtp(mail, os.environ["TA_CERT"], os.environ["TA_KEY"])
    smtpd.start()
    threading.Thread(target=ftpd.serve_forever, daemon=True).start()

    threading.Thread(target=httpd.serve_forever, daemon=True).start()
    # Every file is written whole before its reply is sent, so stopping may be abrupt.
    signal.sigwait({signal.SIGTERM, signal.SIGINT})
    os._exit(0)


if __name__ == "__main__":
    if len(sys.argv) == 4 and sys.argv[1] == "seed":
        seed(sys.argv[2], sys.argv[3])
    elif len(sys.argv) == 2 and sys.argv[1] == "serve":
        serve()
    else:
        sys.exit("usage: server.py seed APP_DIR FILES_DIR | server.py serve")
