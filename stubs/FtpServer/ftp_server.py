#!/usr/bin/env python3
# Stand-in for the academy FTP host (board attachments, event photos, the academy image): Debian's
# pyftpdlib serving one folder on 127.0.0.1. Any user name and password is let in (the programs'
# FTP passwords are stored encrypted and are not decoded here), with read and write rights.
#   ftp_server.py PORT ROOT
import os
import sys

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer


class AnyUserAuthorizer(DummyAuthorizer):
    def __init__(self, root):
        super().__init__()
        self.root = root

    def validate_authentication(self, username, password, handler):
        if not self.has_user(username):
            self.add_user(username, "", self.root, perm="elradfmwMT")

    def get_home_dir(self, username):
        return self.root


def main():
    port, root = int(sys.argv[1]), os.path.abspath(sys.argv[2])
    for sub in ("AcademyBoard", "www/Detail/Upload/EventImage", "www/Detail/Upload/AcademyImage"):
        os.makedirs(os.path.join(root, sub), exist_ok=True)
    handler = FTPHandler
    handler.authorizer = AnyUserAuthorizer(root)
    handler.passive_ports = range(port + 1, port + 50)
    server = FTPServer(("127.0.0.1", port), handler)
    print("listening", port, flush=True)
    server.serve_forever()


if __name__ == "__main__":
    main()
