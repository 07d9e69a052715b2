"""Replacement for the lessons' FTPS server, which can't be had here.

Makes the module zips (blank placeholder art for every file that a module's steps name, zipped
WinZip AES-256 with MasterPass), points ServerURL's name at 127.0.0.1 in /etc/hosts, and serves
the zips over explicit FTPS on 127.0.0.1:21 with pyftpdlib, logging in only ServerID/ServerPass.
The names and passwords are read from src/Functions.vb, the step lists from src/.
Run with /usr/bin/python3 (Debian's python3-pyftpdlib, python3-openssl, python3-pil; 7z).
"""
import os
import re
import subprocess
import tempfile

from OpenSSL import crypto
from PIL import Image
from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import TLS_FTPHandler
from pyftpdlib.servers import FTPServer

HERE = os.path.dirname(os.path.abspath(__file__))
SRC = os.path.join(HERE, "..", "src")
LESSONS = os.path.join(HERE, "lessons")
# module name -> the file that holds its step list
MODULES = {"Intro": "Intro.vb", "Sketcher": "Sketch.vb", "Part Design": "PDesign.vb"}


def setting(name):
    with open(os.path.join(SRC, "Functions.vb"), encoding="utf-8") as f:
        return re.search(r'Public %s As String = "([^"]*)"' % name, f.read()).group(1)


def step_files(source):
    """The files a step list names: column 2 (picture or video) and column 10 (gif)."""
    names = []
    with open(os.path.join(SRC, source), encoding="utf-8") as f:
        for line in f:
            step = re.match(r'\s*Stuff\w+\("([^"]*)"\)', line)
            if step:
                columns = step.group(1).split(",")
                names += [n for n in (columns[2], columns[10]) if n and n not in names]
    return names


def make_zips():
    os.makedirs(LESSONS, exist_ok=True)
    for module, source in MODULES.items():
        target = os.path.join(LESSONS, module + ".zip")
        if os.path.exists(target):
            continue
        with tempfile.TemporaryDirectory() as work:
            names = step_files(source)
            for name in names:
                path = os.path.join(work, name)
                if name.endswith(".mp4"):
                    open(path, "wb").close()
                else:
                    Image.new("RGB", (8, 8), "white").save(path)
            subprocess.run(["7z", "a", "-bd", "-tzip", "-mem=AES256", "-p" + setting("MasterPass"),
                            os.path.abspath(target)] + names, cwd=work, check=True, stdout=subprocess.DEVNULL)


def point_host_here():
    entry = "127.0.0.1 " + setting("ServerURL")
    with open("/etc/hosts", encoding="utf-8") as f:
        if entry in f.read().splitlines():
            return
    with open("/etc/hosts", "a", encoding="utf-8") as f:
        f.write(entry + "\n")


def self_signed_certificate():
    key = crypto.PKey()
    key.generate_key(crypto.TYPE_RSA, 2048)
    cert = crypto.X509()
    cert.get_subject().CN = setting("ServerURL")
    cert.set_serial_number(1)
    cert.gmtime_adj_notBefore(0)
    cert.gmtime_adj_notAfter(365 * 24 * 3600)
    cert.set_issuer(cert.get_subject())
    cert.set_pubkey(key)
    cert.sign(key, "sha256")
    pem = os.path.join(tempfile.mkdtemp(), "server.pem")
    with open(pem, "wb") as f:
        f.write(crypto.dump_certificate(crypto.FILETYPE_PEM, cert) + crypto.dump_privatekey(crypto.FILETYPE_PEM, key))
    return pem


def serve():
    authorizer = DummyAuthorizer()
    authorizer.add_user(setting("ServerID"), setting("ServerPass"), LESSONS, perm="elr")
    handler = TLS_FTPHandler
    handler.certfile = self_signed_certificate()
    handler.authorizer = authorizer
    FTPServer(("127.0.0.1", 21), handler).serve_forever()


if __name__ == "__main__":
    make_zips()
    point_host_here()
    serve()
