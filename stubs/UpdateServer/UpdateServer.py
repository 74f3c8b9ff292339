#!/usr/bin/python3
# Stand-in for the program's update server (FTP): serves the public_html/UPDATES tree of a folder (by default
# this one: update.txt, version.min.txt, Changes.log, updata.fsz/.csm/.zip) read-only on 127.0.0.1, with
# Debian's python3-pyftpdlib. The updaters log in with the user and password kept with the server's address
# (CONFIGURACOES.BD_update*, or the backup server's own); this server lets any of them read.
# Usage: /usr/bin/python3 UpdateServer.py <port> [<folder>]  (port 0 picks a free one; prints "listening on
# 127.0.0.1:<port>").
import os
import sys

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer


class AnyUser(DummyAuthorizer):
    """Every user name and password logs in to the served folder, with read permissions only."""

    read_perms = "elr"

    def __init__(self, folder):
        super().__init__()
        self.folder = folder

    def validate_authentication(self, username, password, handler):
        pass

    def has_user(self, username):
        return True

    def get_home_dir(self, username):
        return self.folder

    def get_perms(self, username):
        return self.read_perms

    def has_perm(self, username, perm, path=None):
        return perm in self.read_perms and (path is None or os.path.realpath(path).startswith(self.folder))

    def get_msg_login(self, username):
        return "Login successful."

    def get_msg_quit(self, username):
        return "Goodbye."


def main():
    port = int(sys.argv[1])
    folder = os.path.realpath(sys.argv[2] if len(sys.argv) > 2 else os.path.dirname(os.path.abspath(__file__)))
    handler = FTPHandler
    handler.authorizer = AnyUser(folder)
    server = FTPServer(("127.0.0.1", port), handler)
    print("listening on 127.0.0.1:%d" % server.address[1], flush=True)
    server.serve_forever()


if __name__ == "__main__":
    main()
