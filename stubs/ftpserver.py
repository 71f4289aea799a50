#!/usr/bin/python3
# Stand-in for the market-data FTP server (not the real service): hands on to Debian's
# python3-pyftpdlib. Serves FOLDER (default: this script's folder, whose MarketData/ holds the
# sample set) on 127.0.0.1:PORT to one user, read-only. A wrong password gets a 530, a missing
# file a 550, as the real server answers.
#   /usr/bin/python3 stubs/ftpserver.py PORT USER PASSWORD [FOLDER]
import os
import sys

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

port, user, password = int(sys.argv[1]), sys.argv[2], sys.argv[3]
folder = sys.argv[4] if len(sys.argv) > 4 else os.path.dirname(os.path.abspath(__file__))

authorizer = DummyAuthorizer()
authorizer.add_user(user, password, folder, perm="elr")
FTPHandler.authorizer = authorizer
FTPHandler.auth_failed_timeout = 0  # answer a wrong password at once (the client waits 3 s)
FTPServer(("127.0.0.1", port), FTPHandler).serve_forever()
