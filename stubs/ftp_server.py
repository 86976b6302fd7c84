# Stand-in for the maker's update server, which can't be had here: Debian's pyftpdlib serves
# stubs/ftp read-only on 127.0.0.1 with the two accounts that Form1 and Form2 log in with.
# Usage: /usr/bin/python3 stubs/ftp_server.py [port]   (default 2121)
import os, sys
from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

root = os.path.join(os.path.dirname(os.path.abspath(__file__)), "ftp")
authorizer = DummyAuthorizer()
authorizer.add_user("ftpuser", "YOUR_FTP_PASSWORD", root, perm="elr")
authorizer.add_user("<FTP_USER>", "<FTP_PASSWORD>", root, perm="elr")
FTPHandler.authorizer = authorizer
FTPServer(("127.0.0.1", int(sys.argv[1]) if len(sys.argv) > 1 else 2121), FTPHandler).serve_forever()
