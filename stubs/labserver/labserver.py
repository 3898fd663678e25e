#!/usr/bin/python3
# Stand-in for the print lab's server (www.printserver.example, printserver.example,
# www.photolab.example, all pointed at 127.0.0.1 by the hosts file).
# One process, one folder ROOT:
#   HTTP (port 80): GET /site2/<path> serves ROOT/www/site2/<path>, anything missing is 404 at
#     once; the licence server path /site2/ordersoft/licensekey/ always answers 404 (it refuses
#     every key).  POST /cgi/deletelistout.cgi (pdir1) writes site2/output.csv and POST
#     /dalnovel2/deletelistout2.cgi (pdir1, pdir2) writes site2/<pdir2>.output.csv, each listing
#     the file names in site2/<pdir1>/ (name in column 0, UTF-8).
#   FTP (port 21, pyftpdlib): user ftpuser, home ROOT, so ftp://.../www/site2/x is http://.../site2/x.
# Usage: /usr/bin/python3 labserver.py --root DIR [--http-port 80] [--ftp-port 21]
# Runs in the foreground, writes DIR/labserver.pid and logs to DIR/labserver.log.
import argparse
import csv
import http.server
import logging
import os
import signal
import sys
import threading
import urllib.parse

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

FTP_USER = "ftpuser"
FTP_PASSWORD = "FTP_PASSWORD_PLACEHOLDER"  # the literal the client sends (form17.vb)
LICENCE_PATH = "/site2/ordersoft/licensekey/"

log = logging.getLogger("labserver")


def site2_dir(root):
    return os.path.join(root, "www", "site2")


def store_folder(root, name):
    """site2/<name> for a plain folder name; None for anything that could leave site2."""
    if not name or name.startswith(".") or "/" in name or "\\" in name or "\0" in name:
        return None
    return os.path.join(site2_dir(root), name)


def write_listing(folder, out_path):
    names = []
    if os.path.isdir(folder):
        names = sorted(n for n in os.listdir(folder)
                       if not n.startswith(".") and os.path.isfile(os.path.join(folder, n)))
    tmp = out_path + ".tmp"
    with open(tmp, "w", encoding="utf-8", newline="") as f:
        w = csv.writer(f, lineterminator="\r\n")
        for n in names:
            w.writerow([n])
    os.replace(tmp, out_path)
    return len(names)


class HttpHandler(http.server.BaseHTTPRequestHandler):
    server_version = "labserver"
    timeout = 60

    def log_message(self, fmt, *args):
        log.info("http %s %s", self.client_address[0], fmt % args)

    def answer(self, code, body=b"", ctype="text/plain"):
        self.send_response(code)
        self.send_header("Content-Type", ctype)
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        if self.command != "HEAD":
            self.wfile.write(body)

    def file_path(self):
        path = urllib.parse.unquote(urllib.parse.urlsplit(self.path).path, errors="strict")
        if not path.startswith("/site2/") or path.startswith(LICENCE_PATH):
            return None
        base = os.path.realpath(site2_dir(self.server.root))
        full = os.path.realpath(os.path.join(base, path[len("/site2/"):]))
        if not full.startswith(base + os.sep) or not os.path.isfile(full):
            return None
        return full

    def do_GET(self):
        try:
            full = self.file_path()
        except UnicodeDecodeError:
            full = None
        if full is None:
            self.answer(404, b"not found\n")
            return
        with open(full, "rb") as f:
            data = f.read()
        ctype = "text/html" if full.endswith((".htm", ".html")) else "application/octet-stream"
        self.answer(200, data, ctype)

    do_HEAD = do_GET

    def do_POST(self):
        length = int(self.headers.get("Content-Length") or 0)
        form = urllib.parse.parse_qs(self.rfile.read(length).decode("utf-8", "replace"))
        path = urllib.parse.urlsplit(self.path).path
        root = self.server.root
        pdir1 = form.get("pdir1", [""])[0]
        if path == "/cgi/deletelistout.cgi":
            out = os.path.join(site2_dir(root), "output.csv")
        elif path == "/dalnovel2/deletelistout2.cgi":
            pdir2 = form.get("pdir2", [""])[0]
            if store_folder(root, pdir2) is None:
                self.answer(400, b"bad pdir2\n")
                return
            out = os.path.join(site2_dir(root), pdir2 + ".output.csv")
        else:
            self.answer(404, b"not found\n")
            return
        folder = store_folder(root, pdir1)
        if folder is None:
            self.answer(400, b"bad pdir1\n")
            return
        n = write_listing(folder, out)
        log.info("cgi %s pdir1=%s -> %s (%d names)", path, pdir1, out, n)
        self.answer(200, b"OK\n", "text/html")


class HttpServer(http.server.ThreadingHTTPServer):
    daemon_threads = True
    request_queue_size = 32

    def handle_error(self, request, client_address):
        log.exception("http error from %s", client_address)


class FtpHandler(FTPHandler):
    banner = "lab server stand-in ready"
    auth_failed_timeout = 0  # a refused login answers at once (the client retries up to 51 times)

    def ftp_OPTS(self, line):
        # Mono's FtpWebRequest sends "OPTS utf8 on"; names are UTF-8 here anyway.
        if line.strip().upper() == "UTF8 ON":
            self.respond("200 Always in UTF8 mode.")
        else:
            FTPHandler.ftp_OPTS(self, line)


def main():
    ap = argparse.ArgumentParser(description="print lab server stand-in")
    ap.add_argument("--root", required=True)
    ap.add_argument("--http-port", type=int, default=80)
    ap.add_argument("--ftp-port", type=int, default=21)
    a = ap.parse_args()
    root = os.path.abspath(a.root)
    os.makedirs(site2_dir(root), exist_ok=True)

    logging.basicConfig(filename=os.path.join(root, "labserver.log"), level=logging.INFO,
                        format="%(asctime)s %(name)s %(message)s")
    pid_file = os.path.join(root, "labserver.pid")
    with open(pid_file, "w") as f:
        f.write("%d\n" % os.getpid())

    httpd = HttpServer(("127.0.0.1", a.http_port), HttpHandler)
    httpd.root = root
    threading.Thread(target=httpd.serve_forever, daemon=True).start()

    auth = DummyAuthorizer()
    auth.add_user(FTP_USER, FTP_PASSWORD, root, perm="elradfmwMT")
    FtpHandler.authorizer = auth
    ftpd = FTPServer(("127.0.0.1", a.ftp_port), FtpHandler)

    def stop(signum, frame):
        raise KeyboardInterrupt
    signal.signal(signal.SIGTERM, stop)
    log.info("started: root %s, http %d, ftp %d", root, a.http_port, a.ftp_port)
    try:
        ftpd.serve_forever()
    finally:
        httpd.shutdown()
        if os.path.exists(pid_file):
            os.remove(pid_file)
        log.info("stopped")


if __name__ == "__main__":
    sys.exit(main())
